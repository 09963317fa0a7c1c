' Builds and shows a sales report of invoices for type '3' customers of the current branch. GLOBAL
' gives one row per invoice and DETAIL gives one row per invoice line. Printcustomer reads the
' form's filters and turns them into a parameterised MySQL query: the two date pickers, an
' optional invoice-number range, the checked customers, and the Fisik and Sev goods-type boxes.
' Each result row is copied into the DTPenjualan table of a new DSLapPenjualan dataset, which is
' handed to a report bound to the CRptV viewer. Sales codes are translated through DtSales, and
' invoice numbers are prefixed with strnmcode.
Imports MySql.Data.MySqlClient

Partial Public Class FrmPjCabangPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the filters first and returns early, with a message, when no goods type or no
    ''' customer is checked. Every exit path restores the cursor that was set to WaitCursor on
    ''' entry, including the unknown-mode Else at the end. The method depends on values held outside
    ''' it: Strsvr, strusr, strpass and StrdbMain for the connection, strgbra for the branch,
    ''' strnmcode for the invoice prefix, DtSales for sales names and intPrint for the viewer
    ''' buttons.
    ''' </summary>
    Private Sub Printcustomer()
        Dim MyCon As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim dsCetak As DSLapPenjualan
        Dim dateA, dateB As String
        Dim StrSQL As String = ""
        Dim StrSQLDt As String = ""
        ' MyCon is replaced by whatever F_con returns for the stored server, user, password and
        ' database names. It is opened only inside the chosen mode's Try block, so the early exits
        ' below never reach the database.
        MyCon = F_con(Strsvr, strusr, strpass, StrdbMain)
        dsCetak = New DSLapPenjualan
        ' Both dates are sent as yyyy-MM-dd text, so the time of day on the pickers is dropped.
        ' They become @DateA and @DateB in an inclusive BETWEEN. A start date later than the end
        ' date yields no rows.
        dateA = DTpTglA.Value.ToString("yyyy-MM-dd")
        dateB = DTpTglB.Value.ToString("yyyy-MM-dd")
        ' At least one goods-type box must be checked past this point. Every query branch below
        ' relies on that, because with neither box set no amount column and no detail SELECT would
        ' be added to the SQL text.
        If ChkFisik.Checked = False And ChkSev.Checked = False Then
            MessageBox.Show("Tidak ada jenis barang yg dipilih")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        'Cust
        Dim W_strKdPlg As String
        ' W_strKdPlg collects the SQL OR-condition and W_CustCodes collects the matching values.
        ' Each @CustN name uses the list count taken before the Add, so the Nth condition always
        ' pairs with the Nth value that the binding loops attach later.
        Dim W_CustCodes As New List(Of String)
        Dim idx As Integer
        W_strKdPlg = ""
        ' An empty selection stops the report here. A checked "All" item does count as a
        ' selection, and it passes through to remove the customer filter instead.
        If ChkLPlg.CheckedItems.Count = 0 Then
            MessageBox.Show("Tidak ada pelanggan yg dipilih")
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            For idx = 0 To ChkLPlg.CheckedItems.Count - 1
                ' Checking "All" anywhere cancels the customer filter. The text and the list are
                ' cleared and the loop stops, so customers checked before it are dropped too.
                ' W_strKdPlg then stays empty, which the query branches read as no customer
                ' restriction.
                If ChkLPlg.CheckedItems.Item(idx).ToString.Trim = "All" Then
                    W_strKdPlg = ""
                    W_CustCodes.Clear()
                    Exit For
                End If
                If W_strKdPlg.Trim = "" Then
                    W_strKdPlg = " a.`cd_cust`=@Cust" & W_CustCodes.Count
                Else
                    W_strKdPlg += " or a.`cd_cust`=@Cust" & W_CustCodes.Count
                End If
                ' The customer code is the last five characters of the trimmed item text; a
                ' shorter text is taken whole. Example: with two items ending in C0012 and C0034
                ' checked, the list becomes C0012 and C0034, and the text becomes
                ' a.`cd_cust`=@Cust0 or a.`cd_cust`=@Cust1.
                W_CustCodes.Add(Microsoft.VisualBasic.Right(ChkLPlg.CheckedItems.Item(idx).ToString.Trim, 5))
            Next
            ' The parentheses keep the OR chain from binding with the surrounding AND terms.
            ' Without them, a row matching @Cust1 would be accepted regardless of the branch and
            ' type conditions written before the customer test.
            If W_strKdPlg.Trim <> "" Then
                W_strKdPlg = " (" + W_strKdPlg + ") "
            End If
        End If
        ' GLOBAL queries invoice headers only, so each result row is one whole invoice with its
        ' total amounts.
        If CboTampilan.Text = "GLOBAL" Then
            'Global
            Try
            MyCon.Open()
            ' Four filter combinations are tested in order. No complete invoice range and no
            ' customer filter gives a date filter only. No complete range but some customers adds
            ' the customer condition. A complete range with no customers adds the trno range.
            ' Otherwise all three apply. An invoice range counts only when both boxes are
            ' non-blank, so filling a single box is ignored.
            If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And W_strKdPlg = "" Then
                StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,"
                ' The amount column depends on the goods-type boxes and is always aliased tagihan,
                ' so the reader needs only one name. Both boxes take the full a.tagihan, Fisik
                ' alone subtracts the tagihan_sev part, and Sev alone takes tagihan_sev. Example:
                ' tagihan 1000 with tagihan_sev 300 gives 1000, 700 or 300 respectively.
                If ChkFisik.Checked = True And ChkSev.Checked = True Then
                    StrSQL += "a.`tagihan`,"
                Else
                    If ChkFisik.Checked = True Then
                        StrSQL += "a.`tagihan`-a.`tagihan_sev` as `tagihan`,"
                    End If
                    If ChkSev.Checked = True Then
                        StrSQL += "a.`tagihan_sev` as `tagihan`,"
                    End If
                End If

                StrSQL += "b.`code`,b.`name` as `NmPlg`,"
                StrSQL += "c.`code`,c.`name` as `NmCab`"
                StrSQL += "from trhinvfa a, master_customer b, master_branch c"
                ' Rows are limited to the branch in strgbra and to customer type '3'. The customer
                ' and branch masters are joined on both their branch and their code, so the names
                ' come from that branch's own master records.
                StrSQL += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch` = @Branch AND a.`type_cust` = '3' AND a.`cd_cust` = b.`code` AND a.`branch` = c.`code` AND"
                StrSQL += " (a.`trdate` BETWEEN @DateA AND @DateB) "
            ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,"
                If ChkFisik.Checked = True And ChkSev.Checked = True Then
                    StrSQL += "a.`tagihan`,"
                Else
                    If ChkFisik.Checked = True Then
                        StrSQL += "a.`tagihan`-a.`tagihan_sev` as `tagihan`,"
                    End If
                    If ChkSev.Checked = True Then
                        StrSQL += "a.`tagihan_sev` as `tagihan`,"
                    End If
                End If

                StrSQL += "b.`code`,b.`name` as `NmPlg`,"
                StrSQL += "c.`code`,c.`name` as `NmCab`"
                StrSQL += "from trhinvfa a, master_customer b, master_branch c"
                StrSQL += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`cd_cust` = b.`code` AND a.`branch` = c.`code` AND "
                ' W_strKdPlg already carries its own parentheses here; the outer pair groups it
                ' with the date test as one AND-connected block.
                StrSQL += " (" + W_strKdPlg + " AND a.`trdate` BETWEEN @DateA AND @DateB) "
            ElseIf W_strKdPlg = "" Then
                StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,"
                If ChkFisik.Checked = True And ChkSev.Checked = True Then
                    StrSQL += "a.`tagihan`,"
                Else
                    If ChkFisik.Checked = True Then
                        StrSQL += "a.`tagihan`-a.`tagihan_sev` as `tagihan`,"
                    End If
                    If ChkSev.Checked = True Then
                        StrSQL += "a.`tagihan_sev` as `tagihan`,"
                    End If
                End If

                StrSQL += "b.`code`,b.`name` as `NmPlg`,"
                StrSQL += "c.`code`,c.`name` as `NmCab`"
                StrSQL += "from trhinvfa a, master_customer b, master_branch c"
                StrSQL += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`cd_cust` = b.`code` AND a.`branch` = c.`code` AND"
                ' Both invoice bounds are inclusive. They are bound from the raw TBoxInvA and
                ' TBoxInvB text, untrimmed, even though only the trimmed text was tested for
                ' blankness.
                StrSQL += " (a.`trno` BETWEEN @InvA AND @InvB) AND "
                StrSQL += " (a.`trdate` BETWEEN @DateA AND @DateB) "
            Else
                StrSQL = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,"
                If ChkFisik.Checked = True And ChkSev.Checked = True Then
                    StrSQL += "a.`tagihan`,"
                Else
                    If ChkFisik.Checked = True Then
                        StrSQL += "a.`tagihan`-a.`tagihan_sev` as `tagihan`,"
                    End If
                    If ChkSev.Checked = True Then
                        StrSQL += "a.`tagihan_sev` as `tagihan`,"
                    End If
                End If

                StrSQL += "b.`code`,b.`name` as `NmPlg`,"
                StrSQL += "c.`code`,c.`name` as `NmCab`"
                StrSQL += "from trhinvfa a, master_customer b, master_branch c"
                StrSQL += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`cd_cust` = b.`code` AND a.`branch` = c.`code` AND "
                StrSQL += W_strKdPlg + " AND "
                StrSQL += " (a.`trno` BETWEEN @InvA AND @InvB) AND "
                StrSQL += " (a.`trdate` BETWEEN @DateA AND @DateB) "
            End If
            Dim cmd As New MySqlCommand(StrSQL, MyCon)
            ' All five fixed parameters are bound whichever branch built the SQL, including @InvA
            ' and @InvB when no invoice range appears in it. The customer values follow with the
            ' same indexes that were used when the condition text was written.
            cmd.Parameters.AddWithValue("@Branch", strgbra)
            cmd.Parameters.AddWithValue("@DateA", dateA)
            cmd.Parameters.AddWithValue("@DateB", dateB)
            cmd.Parameters.AddWithValue("@InvA", TBoxInvA.Text)
            cmd.Parameters.AddWithValue("@InvB", TBoxInvB.Text)
            For idx = 0 To W_CustCodes.Count - 1
                cmd.Parameters.AddWithValue("@Cust" & idx, W_CustCodes(idx))
            Next
            Dim dr As MySqlDataReader

            Dim p, vBrut, vPPn As Decimal
            Dim vInvNo, Stitle, vkdcust As String
            Dim vDate As DateTime
            Dim vTrNo As Integer

            ' Rows are copied into DTPenjualan one by one while the reader advances, and the
            ' reader is closed only after the last row.
            dr = cmd.ExecuteReader
            dsCetak.Tables("DTPenjualan").Clear()
            While dr.Read
                p = 0
                ' IIf evaluates both of its arguments, so dr.Item is read even for null values;
                ' IsDBNull only chooses whether 0, "" or the value is kept. The invoice text joins
                ' strnmcode and trno, so prefix X and trno 125 give X.125.
                vTrNo = IIf(IsDBNull(dr.Item("trno")), 0, dr.Item("trno"))
                vInvNo = strnmcode & "." & vTrNo
                ' trdate has no DBNull check. A null date throws here and is reported by the
                ' Catch below.
                vDate = dr.Item("trdate")
                Stitle = IIf(IsDBNull(dr.Item("cd_sales")), "", dr.Item("cd_sales"))
                ' vkdcust is filled from the branch column, not from cd_cust, and it is this value
                ' that lands in column 22.
                vkdcust = IIf(IsDBNull(dr.Item("branch")), "", dr.Item("branch"))
                Dim vNmCust As String = IIf(IsDBNull(dr.Item("NmPlg")), "", dr.Item("NmPlg"))
                vBrut = IIf(IsDBNull(dr.Item("tagihan")), 0, dr.Item("tagihan"))
                vPPn = IIf(IsDBNull(dr.Item("hdisca")), 0, dr.Item("hdisca"))
                Dim vCabang As String = IIf(IsDBNull(dr.Item("NmCab")), "", dr.Item("NmCab"))
                ' The row total is the chosen amount plus the header disca. Example: tagihan 700
                ' and hdisca 50 give p = 750, which goes to column 14, while 700 goes to column 15
                ' and 50 to column 13.
                p = vBrut + vPPn

                ' Invoices whose total is zero are left out of the GLOBAL report. This includes
                ' invoices where amount and disca cancel, such as -50 and 50, and invoices where
                ' the chosen goods type has no amount and there is no disca.
                If p <> 0 Then
                    Dim x As Integer
                    ' Translates the sales code: the first DtSales row whose column 1 equals the
                    ' trimmed code supplies the value from its column 0. With no match, the raw
                    ' code from cd_sales is kept. The scan is linear and repeats for every
                    ' invoice.
                    For x = 0 To DtSales.Rows.Count - 1
                        If Stitle.Trim = DtSales.Rows(x).Item(1).ToString.Trim Then
                            Stitle = DtSales.Rows(x).Item(0).ToString
                            Exit For
                        End If
                    Next
                    ' Columns are set by index, so this order depends on the DTPenjualan layout.
                    ' Column 1 is sales, 3 customer name, 5 invoice text, 6 date, 13 disca, 14
                    ' total, 15 amount, 22 branch and 23 branch name. Columns 7 to 12 get blanks
                    ' and zeros because GLOBAL has no line data. Columns 26 to 31 are not set here
                    ' and keep the table's defaults.
                    Dim drow As DataRow = dsCetak.Tables("DTPenjualan").NewRow
                    drow(0) = ""
                    drow(1) = Stitle
                    drow(2) = ""
                    drow(3) = vNmCust
                    drow(4) = ""
                    drow(5) = vInvNo
                    drow(6) = vDate
                    drow(7) = ""
                    drow(8) = ""
                    drow(9) = 0
                    drow(10) = 0
                    drow(11) = 0
                    drow(12) = 0
                    drow(13) = vPPn
                    drow(14) = p
                    drow(15) = vBrut
                    drow(16) = ""
                    drow(17) = ""
                    drow(18) = ""
                    drow(19) = ""
                    drow(20) = ""
                    drow(21) = ""
                    drow(22) = vkdcust
                    drow(23) = vCabang
                    drow(24) = ""
                    drow(25) = 0
                    ' Column 32 receives the numeric trno next to the prefixed text already placed
                    ' in column 5.
                    drow(32) = vTrNo
                    dsCetak.Tables("DTPenjualan").Rows.Add(drow)
                End If

            End While
            dr.Close()
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try
            ' Runs on both the success path and the error path, so the connection is closed before
            ' the report is built either way.
            MyCon.Close()
            Dim Rpt As New RPTPjCabangGl
            Dim strUsername, InvA, InvB As String
            Dim MaxDate As DateTime
            Dim MinDate As DateTime
            ' Produces "Printed by: USER\yyyyMMdd\HHmmss" from the current clock. Each part except
            ' the year is padded by prefixing "00" and keeping the last two characters, so hour 9
            ' becomes "009" and then "09".
            strUsername = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' Round-tripping through yyyy-MM-dd text drops the time of day. MaxDate holds the
            ' start picker and is passed as tglmulai; MinDate holds the end picker and is passed
            ' as tglAkhir.
            MaxDate = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            MinDate = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            InvA = TBoxInvA.Text
            InvB = TBoxInvB.Text
            ' The dataset is attached only after DTPenjualan is complete. The invoice parameters
            ' pass the raw box text, so blank boxes show as blanks on the report.
            Rpt.SetDataSource(dsCetak)
            Rpt.SetParameterValue("strprinted", strUsername)
            Rpt.SetParameterValue("tglmulai", MaxDate)
            Rpt.SetParameterValue("tglAkhir", MinDate)
            Rpt.SetParameterValue("InvA", InvA)
            Rpt.SetParameterValue("InvB", InvB)
            ' JCode is not local, so this assignment also changes it for any other code that reads
            ' it.
            JCode = strnmcode
            Rpt.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            ' Disposes the report the viewer was showing before replacing it, so repeated runs do
            ' not keep older report documents alive. The IsNot test guards against disposing the
            ' object that is about to be assigned.
            If CRptV.ReportSource IsNot Rpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = Rpt
            ' When intPrint is 1, both print and export are available. Any other value hides both
            ' buttons in GLOBAL mode.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        ElseIf CboTampilan.Text = "DETAIL" Then
            'Detail
            Try
                ' DETAIL reads one row per invoice line from up to three line tables joined to the
                ' header and combined with UNION ALL. trdinvfa serves the Fisik box, and trdinvfb
                ' and trdinvfc together serve the Sev box.
                Dim p, vBrut, vPPn As Decimal
                Dim vInvNo, Stitle, vkdcust As String
                Dim vDate As DateTime
                Dim vTrNo As Integer
                Dim vQTY, vSPrice, vPrice, vDScA, vtagihanItem As Decimal
                MyCon.Open()
                ' Starts empty because the Sev-only path appends with += instead of assigning.
                StrSQLDt = ""
                ' Chooses among the same filter combinations as GLOBAL. The customer condition and
                ' the trno range are written into every SELECT of the union, because each SELECT
                ' carries its own WHERE clause.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And W_strKdPlg.Trim = "" Then
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        ' UNION ALL, unlike UNION, keeps fully identical result rows. Two
                        ' identical lines on one invoice both appear.
                        StrSQLDt = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfa c, master_customer d"
                        ' The branch master is matched on a.branch and also on code = @Branch.
                        ' b.name is left unaliased, so the reader picks it up as name for column
                        ' 23, while the customer name arrives as NmPlg.
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                        StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        ' trdinvfb supplies to_MSISDN as product and Bayar as price, and it and
                        ' trdinvfc have no colli or location, so blanks fill those places. Every
                        ' SELECT keeps the same column count and order, and the result takes its
                        ' column names from the first SELECT.
                        StrSQLDt += "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfb c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                        StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfc c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                    Else
                        ' Inside this Else exactly one box is checked, since both-unchecked
                        ' returned earlier. So either the Fisik query alone is assigned, or the
                        ' Sev pair is appended to the empty string; the two never meet in one text
                        ' without a UNION ALL between them.
                        If ChkFisik.Checked = True Then
                            StrSQLDt = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfa c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                        End If
                        If ChkSev.Checked = True Then
                            StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfb c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                            StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfc c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                        End If
                    End If

                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And W_strKdPlg.Trim = "" Then
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrSQLDt = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfa c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                        StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfb c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                        StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfc c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trdate` BETWEEN @DateA AND @DateB)"
                    Else
                        If ChkFisik.Checked = True Then
                            StrSQLDt = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfa c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                        End If
                        If ChkSev.Checked = True Then
                            StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfb c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                            StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfc c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trdate` BETWEEN @DateA AND @DateB)"
                        End If
                    End If

                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrSQLDt = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfa c, master_customer d"
                        ' The same W_strKdPlg text is spliced into all three SELECTs. Its @CustN
                        ' names each take a single value, bound once on cmdDT, for every SELECT
                        ' they occur in.
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND " + W_strKdPlg + " AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                        StrSQLDt += " UNION ALL  select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfb c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND " + W_strKdPlg + " AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                        StrSQLDt += " UNION ALL  select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfc c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND " + W_strKdPlg + " AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                    Else
                        If ChkFisik.Checked = True Then
                            StrSQLDt = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfa c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND " + W_strKdPlg + " AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                        End If
                        If ChkSev.Checked = True Then
                            StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfb c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND " + W_strKdPlg + " AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                            StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfc c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND " + W_strKdPlg + " AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                        End If
                    End If

                ElseIf W_strKdPlg.Trim = "" Then
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrSQLDt = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfa c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trno` BETWEEN @InvA AND @InvB) AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                        StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfb c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trno` BETWEEN @InvA AND @InvB) AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                        StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfc c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trno` BETWEEN @InvA AND @InvB) AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                    Else
                        If ChkFisik.Checked = True Then
                            StrSQLDt = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfa c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trno` BETWEEN @InvA AND @InvB) AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                        End If
                        If ChkSev.Checked = True Then
                            StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfb c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trno` BETWEEN @InvA AND @InvB) AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                            StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfc c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND (a.`trno` BETWEEN @InvA AND @InvB) AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                        End If
                    End If

                Else
                    If ChkFisik.Checked = True And ChkSev.Checked = True Then
                        StrSQLDt = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfa c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND " + W_strKdPlg + " AND (a.`trno` BETWEEN @InvA AND @InvB) AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                        StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfb c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND " + W_strKdPlg + " AND (a.`trno` BETWEEN @InvA AND @InvB) AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                        StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                        StrSQLDt += "b.`code`,b.`name`,"
                        StrSQLDt += "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                        StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                        StrSQLDt += "from trhinvfa a, master_branch b, trdinvfc c, master_customer d"
                        StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND " + W_strKdPlg + " AND (a.`trno` BETWEEN @InvA AND @InvB) AND (a.`trdate` BETWEEN @DateA AND @DateB)"
                    Else
                        If ChkFisik.Checked = True Then
                            StrSQLDt = "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.`product`,c.`colli`,c.`location`,c.`qty`,c.`price`,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfa c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND " + W_strKdPlg + " AND (a.`trno` BETWEEN @InvA AND @InvB) AND (a.`trdate` BETWEEN @DateA AND @DateB) "
                        End If
                        If ChkSev.Checked = True Then
                            StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.to_MSISDN AS product, '' AS colli,'' AS location,c.`qty`,c.Bayar AS price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfb c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND " + W_strKdPlg + " AND (a.`trno` BETWEEN @InvA AND @InvB) AND (a.`trdate` BETWEEN @DateA AND @DateB) UNION ALL "
                            StrSQLDt += "select  a.`branch`,a.`trno`,a.`trdate`,a.`cd_cust`,a.`cd_sales`,a.`disca` as `hdisca`,a.`tagihan`,a.`penerimaan`,"
                            StrSQLDt += "b.`code`,b.`name`,"
                            StrSQLDt += "c.product, '' AS colli,'' AS location,c.`qty`,c.price,c.`disc`,c.`disca`,c.`tagihan` as tagihanItem,"
                            StrSQLDt += "d.`code`,d.`name` as `NmPlg`"
                            StrSQLDt += "from trhinvfa a, master_branch b, trdinvfc c, master_customer d"
                            StrSQLDt += " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and  a.`branch`= @Branch AND a.`type_cust` = '3' AND a.`trno` = c.`trno` AND b.`code` = @Branch AND a.`cd_cust` = d.`code` AND " + W_strKdPlg + " AND (a.`trno` BETWEEN @InvA AND @InvB) AND (a.`trdate` BETWEEN @DateA AND @DateB)"
                        End If
                    End If

                End If

                Dim cmdDT As New MySqlCommand(StrSQLDt, MyCon)
                ' Binds the same parameter set as GLOBAL, again including the invoice bounds
                ' whether or not the chosen text uses them.
                cmdDT.Parameters.AddWithValue("@Branch", strgbra)
                cmdDT.Parameters.AddWithValue("@DateA", dateA)
                cmdDT.Parameters.AddWithValue("@DateB", dateB)
                cmdDT.Parameters.AddWithValue("@InvA", TBoxInvA.Text)
                cmdDT.Parameters.AddWithValue("@InvB", TBoxInvB.Text)
                For idx = 0 To W_CustCodes.Count - 1
                    cmdDT.Parameters.AddWithValue("@Cust" & idx, W_CustCodes(idx))
                Next
                Dim drDT As MySqlDataReader

                drDT = cmdDT.ExecuteReader
                dsCetak.Tables("DTPenjualan").Clear()
                While drDT.Read
                    ' Header fields (trno, date, sales, customer, tagihan and hdisca) repeat on
                    ' every line of the same invoice. So vBrut, vPPn and p hold the invoice's
                    ' values, not the line's, and appear again on each of its rows.
                    vTrNo = IIf(IsDBNull(drDT.Item("trno")), 0, drDT.Item("trno"))
                    vInvNo = strnmcode & "." & vTrNo
                    vDate = drDT.Item("trdate")
                    Stitle = IIf(IsDBNull(drDT.Item("cd_sales")), "", drDT.Item("cd_sales"))
                    vkdcust = IIf(IsDBNull(drDT.Item("branch")), "", drDT.Item("branch"))
                    Dim vNmCust As String = IIf(IsDBNull(drDT.Item("NmPlg")), "", drDT.Item("NmPlg"))
                    vBrut = IIf(IsDBNull(drDT.Item("tagihan")), 0, drDT.Item("tagihan"))
                    vPPn = IIf(IsDBNull(drDT.Item("hdisca")), 0, drDT.Item("hdisca"))
                    vSPrice = IIf(IsDBNull(drDT.Item("penerimaan")), 0, drDT.Item("penerimaan"))
                    ' name is b.name from the branch master, the only unaliased name column in the
                    ' result, and it becomes the branch name in column 23.
                    Dim vCabang As String = IIf(IsDBNull(drDT.Item("name")), "", drDT.Item("name"))
                    p = vBrut + vPPn
                    Dim vProduct As String = IIf(IsDBNull(drDT.Item("product")), "", drDT.Item("product"))
                    Dim vColli As String = IIf(IsDBNull(drDT.Item("Colli")), "", drDT.Item("Colli"))
                    ' Line values are read here: qty, price (Bayar for trdinvfb rows), the line
                    ' disca and the line tagihanItem. Null values become 0, or a blank for the
                    ' text columns.
                    vQTY = IIf(IsDBNull(drDT.Item("qty")), 0, drDT.Item("qty"))
                    vPrice = IIf(IsDBNull(drDT.Item("price")), 0, drDT.Item("price"))
                    vDScA = IIf(IsDBNull(drDT.Item("disca")), 0, drDT.Item("disca"))
                    vtagihanItem = IIf(IsDBNull(drDT.Item("tagihanItem")), 0, drDT.Item("tagihanItem"))
                    Dim x As Integer
                    For x = 0 To DtSales.Rows.Count - 1
                        If Stitle.Trim = DtSales.Rows(x).Item(1).ToString.Trim Then
                            Stitle = DtSales.Rows(x).Item(0).ToString
                            Exit For
                        End If
                    Next
                    ' Unlike GLOBAL, there is no zero-total check, so every returned line becomes
                    ' a row. The layout matches GLOBAL except columns 7 to 12, which carry
                    ' product, colli, qty, price, line disca and line amount. Columns 26 to 31 are
                    ' again left unset.
                    Dim drow As DataRow = dsCetak.Tables("DTPenjualan").NewRow
                    drow(0) = ""
                    drow(1) = Stitle
                    drow(2) = ""
                    drow(3) = vNmCust
                    drow(4) = ""
                    drow(5) = vInvNo
                    drow(6) = vDate
                    drow(7) = vProduct
                    drow(8) = vColli
                    drow(9) = vQTY
                    drow(10) = vPrice
                    drow(11) = vDScA
                    drow(12) = vtagihanItem
                    drow(13) = vPPn
                    drow(14) = p
                    drow(15) = vBrut
                    drow(16) = ""
                    drow(17) = ""
                    drow(18) = ""
                    drow(19) = ""
                    drow(20) = ""
                    drow(21) = ""
                    drow(22) = vkdcust
                    drow(23) = vCabang
                    drow(24) = ""
                    drow(25) = 0
                    drow(32) = vTrNo
                    dsCetak.Tables("DTPenjualan").Rows.Add(drow)
                End While
                drDT.Close()
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try
            MyCon.Close()
            ' RPTPjCabangDt receives the same dataset and the same parameters as the GLOBAL
            ' report.
            Dim RptDt As New RPTPjCabangDt
            Dim strUsername, InvA, InvB As String
            Dim MaxDate As DateTime
            Dim MinDate As DateTime
            strUsername = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            MaxDate = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
            MinDate = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))
            InvA = TBoxInvA.Text
            InvB = TBoxInvB.Text
            RptDt.SetDataSource(dsCetak)
            RptDt.SetParameterValue("strprinted", strUsername)
            RptDt.SetParameterValue("tglmulai", MaxDate)
            RptDt.SetParameterValue("tglAkhir", MinDate)
            RptDt.SetParameterValue("InvA", InvA)
            RptDt.SetParameterValue("InvB", InvB)
            JCode = strnmcode
            RptDt.SetParameterValue("Jcode", JCode)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptDt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptDt
            ' Unlike GLOBAL, the export button stays visible when intPrint is not 1; only printing
            ' is hidden.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = True
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        Else
            ' Any other text in CboTampilan, including an empty one, builds no report and never
            ' opens the connection. The cursor is reset here because this path skips both Try
            ' blocks and their reset.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
            Me.Cursor = Cursors.Default
        End If

    End Sub
End Class
