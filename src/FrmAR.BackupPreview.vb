' Builds an accounts-receivable report for one branch and one date range from MySQL data and shows
' it in a Crystal Reports viewer. backup1 fills the DtAr table of DSKas1 in a fixed order. First
' it loads invoice rows from two sources, each keyed by a form code, a dot and the transaction
' number. Then it matches receipts onto those rows, spreads deposits across rows that have
' receipts, and replaces sales codes with names. All queries share one connection, and each reader
' is closed before the next command runs. The radio buttons pick one of three reports: two carry a
' running balance per sales person, and the third collapses the rows to one total per sales
' person.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the branch, sales and date controls and the radio buttons, and leaves DtAr filled and
    ''' a report bound to CRptV. Errors raised while loading are shown in a message box, and the
    ''' report step still runs on whatever rows were loaded by then.
    ''' </summary>
    Public Sub backup1()
        Dim dblTagihan, dblPenerimaan, dblSaldo, dblsetoran As Decimal
        Dim dtTgl, dtTglb As Date
        Dim strPar As String
        Dim dataReader As MySqlDataReader
        Dim cnDb1 As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        ' strgbra is the branch code used as it stands when the branch combo is hidden.
        Dim strbra As String = strgbra
        ' When the branch combo is shown, an empty choice stops here. The combo is flagged and the
        ' cursor restored before any connection is made.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' DtBra maps the display text in column 0 to the branch code in column 1. If no row
        ' matches, strbra keeps the value taken from strgbra.
        If CboBra.Visible = True Then
            For Each dRow As DataRow In DtBra.Rows
                If CboBra.Text = dRow(0) Then
                    strbra = dRow(1)
                    Exit For
                End If
            Next
        End If
        ' An empty strSales means no sales filter. Each query below adds both its cd_sales
        ' condition and the @sales parameter only when strSales is non-empty, so the SQL text and
        ' its parameters stay in step.
        Dim strSales As String = ""
        If CBoSales.Text <> "" Then
            strSales = CBoSales.ActiveRow.Cells(1).Text
        End If
        ' dtclmCab holds opening balances per sales person. Column 0 is compared with the sales
        ' column, and the decimal columns 2 and 3 (default 0) are copied into saho and sacab. Only
        ' captions are set, so the code reaches these columns by index.
        Dim dtclmCab As New DataTable
        Dim clm1 As New DataColumn
        Dim clm2 As New DataColumn
        Dim clm3 As New DataColumn
        Dim clm4 As New DataColumn
        clm1.Caption = "sales"
        clm2.Caption = "faktur"
        clm3.Caption = "ho"
        clm3.DataType = Type.GetType("System.Decimal")
        clm3.DefaultValue = 0
        clm4.Caption = "cabang"
        clm4.DataType = Type.GetType("System.Decimal")
        clm4.DefaultValue = 0
        dtclmCab.Columns.Add(clm1)
        dtclmCab.Columns.Add(clm2)
        dtclmCab.Columns.Add(clm3)
        dtclmCab.Columns.Add(clm4)
        strPar = ""
        ' The connection object is built here but opened inside the Try, so a failure to open is
        ' reported by the Catch at the end of the load.
        cnDb1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            With cnDb1
                Dim adbl As Boolean
                Dim dtTgl1, dtTgl2 As String
                Dim noinvar, diicase, strCdSales As String
                Dim ardef As Date
                Dim xinvar, invvar As String
                .Open()
                ' DtAr is cleared first because the merge searches below scan the whole table, and
                ' rows from an earlier run would otherwise absorb this run's amounts.
                DSKas1.Tables("DtAr").Rows.Clear()
                ' The bounds are passed as yyyy-MM-dd strings. BETWEEN includes both end days.
                dtTgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
                dtTgl2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
                ' strperiod is a form field; it is copied into column 1 of every new row.
                Me.strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTgl2.Value.ToString("dd-MM-yyyy")
                ' The month names sit in 9-character slots, so month m starts at (m-1)*9+1. For
                ' March that is (3-1)*9+1 = 19, which yields "Maret    " with its trailing spaces
                ' kept.
                Me.strbulan = Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", (DTPTgl1.Value.Month - 1) * 9 + 1, 9)
                ' noinvar is the prefix of every row key: prefix, dot, trno. The receipt pass
                ' rebuilds the same key from inv_cons and inv_no, so the two layouts must agree
                ' for receipts to find their rows.
                noinvar = NorneMexTra1.F_formcode("APA")
                strPar = ""


                ' First pass: documents of the branch dated inside the period.
                strPar = "select distinct `trno`,`trdate`,`tagihan`,`penerimaan`,`cd_sales` from `trharsafa` where `branch`=@branch and (`trdate` BETWEEN @tgl1 AND @tgl2)"
                If strSales <> "" Then
                    strPar = strPar & " and `cd_sales`=@sales"
                End If
                myCommand = New MySqlCommand(strPar, cnDb1)
                myCommand.Parameters.AddWithValue("@branch", strbra)
                myCommand.Parameters.AddWithValue("@tgl1", dtTgl1)
                myCommand.Parameters.AddWithValue("@tgl2", dtTgl2)
                If strSales <> "" Then myCommand.Parameters.AddWithValue("@sales", strSales)
                ' A MySqlConnection allows only one open reader at a time, which is why each
                ' reader is closed before the next command is executed.
                dataReader = myCommand.ExecuteReader
                Do While dataReader.Read
                    ' Key example: trno 15 gives the prefix followed by ".15".
                    xinvar = noinvar & "." & IIf(IsDBNull(dataReader.Item("trno")), "", dataReader.Item("trno"))
                    dtTgl = dataReader.GetDateTime("trdate")
                    strCdSales = IIf(IsDBNull(dataReader.Item("cd_sales")), "", dataReader.Item("cd_sales"))
                    dblTagihan = IIf(IsDBNull(dataReader.Item("tagihan")), 0, dataReader.Item("tagihan"))
                    dblPenerimaan = IIf(IsDBNull(dataReader.Item("penerimaan")), 0, dataReader.Item("penerimaan"))
                    adbl = False
                    ' Linear search of DtAr for a row with the same sales code (column 3), the
                    ' same calendar day (column 4) and the same key. A hit adds the amount into
                    ' column 9 instead of adding a duplicate row. Every added row lengthens later
                    ' searches.
                    For Each roar As DataRow In DSKas1.Tables("DtAr").Rows
                        ' If column 4 cannot be read as a Date, the error is ignored and ardef
                        ' keeps the value it had from the previous row.
                        Try
                            ardef = roar(4)
                        Catch ex As Exception

                        End Try
                        Try
                            ' And evaluates all three comparisons. If any of them throws, for
                            ' example on a DBNull key, the message box appears and the search
                            ' moves on to the next row with adbl still False.
                            If roar(3).ToString.Trim = strCdSales.Trim And ardef.ToString("yyyy-MM-dd") = dtTgl.ToString("yyyy-MM-dd") And roar("no_inv") = xinvar Then
                                adbl = True
                                ' Example: two result rows for the same key, sales and day, with
                                ' tagihan 100 and 50, end up as one DtAr row holding 150 in column
                                ' 9.
                                roar(9) += dblTagihan
                                Exit For
                            End If
                        Catch ex As Exception
                            MessageBox.Show("error " & ex.Message)
                        End Try
                    Next
                    ' New row layout: column 0 company, 1 period, 2 branch as shown in the combo,
                    ' 3 sales code (replaced by a name later), 4 and 8 transaction date, 5 faktur
                    ' number (blank for this source), 9 amount, and no_inv the key.
                    If adbl = False Then
                        Dim rowVar As DataRow = DSKas1.Tables("DtAr").NewRow
                        rowVar(0) = strcompany
                        rowVar(1) = strperiod
                        rowVar(2) = CboBra.Text
                        rowVar(3) = strCdSales
                        rowVar(4) = dtTgl
                        rowVar(5) = ""
                        If dblSaldo > 0 Then rowVar(7) = dblSaldo
                        rowVar(8) = dtTgl
                        rowVar(9) = dblTagihan
                        rowVar("no_inv") = xinvar
                        DSKas1.Tables("DtAr").Rows.Add(rowVar)
                    End If
                Loop
                ' The reader must be closed here before the next command is executed on cnDb1.
                dataReader.Close()

                ' Second pass: the same merge for trhinvfa under the INV prefix. Here no_faktur
                ' goes into column 5.
                noinvar = NorneMexTra1.F_formcode("INV")
                strPar = ""


                strPar = "select distinct `trno`,`trdate`,`no_faktur`,`type_sales`,`cd_sales`,`tagihan`,`penerimaan` from `trhinvfa` where `branch`=@branch and (`trdate` BETWEEN @tgl1 AND @tgl2)"
                If strSales <> "" Then
                    strPar = strPar & " and `cd_sales`=@sales"
                End If
                myCommand = New MySqlCommand(strPar, cnDb1)
                myCommand.Parameters.AddWithValue("@branch", strbra)
                myCommand.Parameters.AddWithValue("@tgl1", dtTgl1)
                myCommand.Parameters.AddWithValue("@tgl2", dtTgl2)
                If strSales <> "" Then myCommand.Parameters.AddWithValue("@sales", strSales)
                dataReader = myCommand.ExecuteReader
                Do While dataReader.Read
                    xinvar = noinvar & "." & IIf(IsDBNull(dataReader.Item("trno")), "", dataReader.Item("trno"))
                    dtTgl = dataReader.GetDateTime("trdate")
                    invvar = IIf(IsDBNull(dataReader.Item("no_faktur")), "", dataReader.Item("no_faktur"))
                    diicase = IIf(IsDBNull(dataReader.Item("type_sales")), "", dataReader.Item("type_sales"))
                    strCdSales = IIf(IsDBNull(dataReader.Item("cd_sales")), "", dataReader.Item("cd_sales"))
                    dblTagihan = IIf(IsDBNull(dataReader.GetDecimal("tagihan")), 0, dataReader.GetDecimal("tagihan"))
                    dblPenerimaan = IIf(IsDBNull(dataReader.GetDecimal("penerimaan")), 0, dataReader.GetDecimal("penerimaan"))

                    adbl = False
                    For Each roar As DataRow In DSKas1.Tables("DtAr").Rows
                        Try
                            ardef = roar(4)
                        Catch ex As Exception

                        End Try
                        Try
                            If roar(3).ToString.Trim = strCdSales.Trim And ardef.ToString("yyyy-MM-dd") = dtTgl.ToString("yyyy-MM-dd") And roar("no_inv") = xinvar Then
                                adbl = True
                                roar(9) += dblTagihan
                                Exit For
                            End If
                        Catch ex As Exception
                            MessageBox.Show("error " & ex.Message)
                        End Try
                    Next
                    If adbl = False Then
                        Dim rowVar As DataRow = DSKas1.Tables("DtAr").NewRow
                        rowVar(0) = strcompany
                        rowVar(1) = strperiod
                        rowVar(2) = CboBra.Text
                        rowVar(3) = strCdSales
                        rowVar(4) = dtTgl
                        rowVar(5) = invvar
                        If dblSaldo > 0 Then rowVar(7) = dblSaldo
                        rowVar(8) = dtTgl
                        rowVar(9) = dblTagihan
                        rowVar("no_inv") = xinvar
                        DSKas1.Tables("DtAr").Rows.Add(rowVar)
                    End If
                Loop
                dataReader.Close()

                ' This pass takes APA invoices dated outside the period that have a receipt dated
                ' inside the period, since those dated inside it are already loaded. A row already
                ' loaded under the same key and date is merged rather than duplicated.
                noinvar = NorneMexTra1.F_formcode("APA")

                ' Joins receipt header d and receipt detail e to document a by branch and numbers.
                ' The receipt is dated inside the period, and the document is dated outside it.
                strPar = "select distinct a.`trno`,a.`trdate`,a.`cd_sales`,a.`tagihan`,a.`penerimaan` from `trharsafa` a,`trharfa` d,`trdarfa` e where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` and a.`branch`=@branch and (d.`trdate` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`=@invcons and NOT (a.`trdate` BETWEEN @tgl1 AND @tgl2)"
                If strSales <> "" Then
                    strPar = strPar & " and a.`cd_sales`=@sales"
                End If
                myCommand = New MySqlCommand(strPar, cnDb1)
                myCommand.Parameters.AddWithValue("@branch", strbra)
                myCommand.Parameters.AddWithValue("@tgl1", dtTgl1)
                myCommand.Parameters.AddWithValue("@tgl2", dtTgl2)
                ' @invcons limits the receipt details to those tagged with this pass's prefix, so
                ' the detail's inv_no is matched only against this source's trno.
                myCommand.Parameters.AddWithValue("@invcons", noinvar)
                If strSales <> "" Then myCommand.Parameters.AddWithValue("@sales", strSales)
                dataReader = myCommand.ExecuteReader
                Do While dataReader.Read
                    ' Rows added in this pass carry the document's own date, which lies outside
                    ' the period, in columns 4 and 8.
                    xinvar = noinvar & "." & IIf(IsDBNull(dataReader.Item("trno")), "", dataReader.Item("trno"))
                    dtTgl = dataReader.GetDateTime("trdate")
                    strCdSales = IIf(IsDBNull(dataReader.Item("cd_sales")), "", dataReader.Item("cd_sales"))
                    dblTagihan = IIf(IsDBNull(dataReader.GetDecimal("tagihan")), 0, dataReader.GetDecimal("tagihan"))
                    dblPenerimaan = IIf(IsDBNull(dataReader.GetDecimal("penerimaan")), 0, dataReader.GetDecimal("penerimaan"))
                    adbl = False
                    For Each roar As DataRow In DSKas1.Tables("DtAr").Rows
                        Try
                            ardef = roar(4)
                        Catch ex As Exception

                        End Try
                        Try
                            If roar(3).ToString.Trim = strCdSales.Trim And ardef.ToString("yyyy-MM-dd") = dtTgl.ToString("yyyy-MM-dd") And roar("no_inv") = xinvar Then
                                adbl = True
                                roar(9) += dblTagihan
                                Exit For
                            End If
                        Catch ex As Exception
                            MessageBox.Show("error " & ex.Message)
                        End Try
                    Next
                    If adbl = False Then
                        Dim rowVar As DataRow = DSKas1.Tables("DtAr").NewRow
                        rowVar(0) = strcompany
                        rowVar(1) = strperiod
                        rowVar(2) = CboBra.Text
                        rowVar(3) = strCdSales
                        rowVar(4) = dtTgl
                        rowVar(5) = ""
                        If dblSaldo > 0 Then rowVar(7) = dblSaldo
                        rowVar(8) = dtTgl
                        rowVar(9) = dblTagihan
                        rowVar("no_inv") = xinvar
                        DSKas1.Tables("DtAr").Rows.Add(rowVar)
                    End If
                Loop
                dataReader.Close()

                ' Fourth pass: the same as the third for trhinvfa under the INV prefix, with
                ' no_faktur kept in column 5.
                noinvar = NorneMexTra1.F_formcode("INV")

                strPar = "select distinct a.`trno`,a.`trdate`,a.`no_faktur`,a.`type_sales`,a.`cd_sales`,a.`tagihan`,a.`penerimaan` from `trhinvfa` a,`trharfa` d,`trdarfa` e  where a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` and a.`branch`=@branch and (d.`trdate` BETWEEN @tgl1 AND @tgl2) and e.`inv_cons`=@invcons and NOT (a.`trdate` BETWEEN @tgl1 AND @tgl2)"
                If strSales <> "" Then
                    strPar = strPar & " and a.`cd_sales`=@sales"
                End If
                myCommand = New MySqlCommand(strPar, cnDb1)
                myCommand.Parameters.AddWithValue("@branch", strbra)
                myCommand.Parameters.AddWithValue("@tgl1", dtTgl1)
                myCommand.Parameters.AddWithValue("@tgl2", dtTgl2)
                myCommand.Parameters.AddWithValue("@invcons", noinvar)
                If strSales <> "" Then myCommand.Parameters.AddWithValue("@sales", strSales)
                dataReader = myCommand.ExecuteReader
                Do While dataReader.Read
                    xinvar = noinvar & "." & IIf(IsDBNull(dataReader.Item("trno")), "", dataReader.Item("trno"))
                    dtTgl = dataReader.GetDateTime("trdate")
                    invvar = IIf(IsDBNull(dataReader.Item("no_faktur")), "", dataReader.Item("no_faktur"))
                    diicase = IIf(IsDBNull(dataReader.Item("type_sales")), "", dataReader.Item("type_sales"))
                    strCdSales = IIf(IsDBNull(dataReader.Item("cd_sales")), "", dataReader.Item("cd_sales"))
                    dblTagihan = IIf(IsDBNull(dataReader.GetDecimal("tagihan")), 0, dataReader.GetDecimal("tagihan"))
                    dblPenerimaan = IIf(IsDBNull(dataReader.GetDecimal("penerimaan")), 0, dataReader.GetDecimal("penerimaan"))
                    adbl = False
                    For Each roar As DataRow In DSKas1.Tables("DtAr").Rows
                        Try
                            ardef = roar(4)
                        Catch ex As Exception

                        End Try
                        Try
                            If roar(3).ToString.Trim = strCdSales.Trim And ardef.ToString("yyyy-MM-dd") = dtTgl.ToString("yyyy-MM-dd") And roar("no_inv") = xinvar Then
                                adbl = True
                                roar(9) += dblTagihan
                                Exit For
                            End If
                        Catch ex As Exception
                            MessageBox.Show("error " & ex.Message)
                        End Try
                    Next
                    If adbl = False Then
                        Dim rowVar As DataRow = DSKas1.Tables("DtAr").NewRow
                        rowVar(0) = strcompany
                        rowVar(1) = strperiod
                        rowVar(2) = CboBra.Text
                        rowVar(3) = strCdSales
                        rowVar(4) = dtTgl
                        rowVar(5) = invvar
                        If dblSaldo > 0 Then rowVar(7) = dblSaldo
                        rowVar(8) = dtTgl
                        rowVar(9) = dblTagihan
                        rowVar("no_inv") = xinvar
                        DSKas1.Tables("DtAr").Rows.Add(rowVar)
                    End If
                Loop
                dataReader.Close()

                noinvar = NorneMexTra1.F_formcode("INV")
                strPar = ""

                ' Receipt pass: payment details for documents dated inside the period. The first
                ' half of the UNION covers the INV source.
                strPar = "select distinct a.`trno`,b.`trdate`,a.`noref`,a.`inv_cons`,a.`inv_no`,a.`pembayaran`,b.`cd_sales` from `trdarfa` a, `trharfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=c.`branch` and a.`inv_no`=c.`trno` and a.`inv_cons`=@invcons and a.`branch`=@branch and (c.`trdate` BETWEEN @tgl1 AND @tgl2)"
                If strSales <> "" Then
                    strPar = strPar & " and b.`cd_sales`=@sales"
                End If
                ' strInvCons keeps the INV prefix before noinvar switches to APA. Because both
                ' halves need their own prefix, they take separate parameters, @invcons and
                ' @invcons2.
                Dim strInvCons As String = noinvar
                noinvar = NorneMexTra1.F_formcode("APA")
                ' UNION without ALL drops rows that are identical in both halves.
                strPar = strPar & " UNION select distinct a.`trno`,b.`trdate`,a.`noref`,a.`inv_cons`,a.`inv_no`,a.`pembayaran`,b.`cd_sales` from `trdarfa` a, `trharfa` b,`trharsafa` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=c.`branch` and a.`inv_no`=c.`trno` and a.`inv_cons`=@invcons2 and a.`branch`=@branch and (c.`trdate` BETWEEN @tgl1 AND @tgl2)"
                If strSales <> "" Then
                    strPar = strPar & " and b.`cd_sales`=@sales"
                End If

                myCommand = New MySqlCommand(strPar, cnDb1)
                myCommand.Parameters.AddWithValue("@branch", strbra)
                myCommand.Parameters.AddWithValue("@tgl1", dtTgl1)
                myCommand.Parameters.AddWithValue("@tgl2", dtTgl2)
                myCommand.Parameters.AddWithValue("@invcons", strInvCons)
                myCommand.Parameters.AddWithValue("@invcons2", noinvar)
                If strSales <> "" Then myCommand.Parameters.AddWithValue("@sales", strSales)
                dataReader = myCommand.ExecuteReader
                Do While dataReader.Read
                    ' Builds the key with the same prefix-dot-number layout the loading passes
                    ' used.
                    xinvar = IIf(IsDBNull(dataReader.Item("inv_cons")), "", dataReader.Item("inv_cons")) & "." & IIf(IsDBNull(dataReader.Item("inv_no")), "", dataReader.Item("inv_no"))
                    dtTgl = dataReader.GetDateTime("trdate")
                    invvar = IIf(IsDBNull(dataReader.Item("noref")), "", dataReader.Item("noref"))
                    strCdSales = IIf(IsDBNull(dataReader.Item("cd_sales")), "", dataReader.Item("cd_sales"))
                    dblPenerimaan = IIf(IsDBNull(dataReader.GetDecimal("pembayaran")), 0, dataReader.GetDecimal("pembayaran"))
                    ' No rows are created here, so a payment with no matching row is dropped.
                    For Each roar As DataRow In DSKas1.Tables("DtAr").Rows
                        Try
                            ardef = roar(4)

                            ' The match compares the receipt header date (b.trdate) with the row's
                            ' column 4 date. A payment is recorded only when those two days are
                            ' equal.
                            If roar(3).ToString.Trim = strCdSales.Trim And ardef.ToString("yyyy-MM-dd") = dtTgl.ToString("yyyy-MM-dd") And roar("no_inv") = xinvar Then
                                ' Column 12 takes the receipt date and column 13 accumulates
                                ' payments. Any exception in this loop is ignored, and the search
                                ' moves on to the next row.
                                roar(12) = dtTgl
                                roar(13) += dblPenerimaan
                                Exit For
                            End If

                        Catch ex As Exception

                        End Try

                    Next
                Loop
                dataReader.Close()

                ' Deposit pass: detail date (trdate) and header date (trdateb), with the header
                ' dated inside the period. This query has no sales filter.
                strPar = "select distinct a.`trno`,a.`trdate`,b.`trdate` as `trdateb`,a.`setoran` from `trdsbkfa` a, `trhsbkfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and (b.`trdate` BETWEEN @tgl1 AND @tgl2)"
                myCommand = New MySqlCommand(strPar, cnDb1)
                myCommand.Parameters.AddWithValue("@branch", strbra)
                myCommand.Parameters.AddWithValue("@tgl1", dtTgl1)
                myCommand.Parameters.AddWithValue("@tgl2", dtTgl2)
                dataReader = myCommand.ExecuteReader
                Do While dataReader.Read
                    dtTgl = dataReader.GetDateTime("trdate")
                    dtTglb = dataReader.GetDateTime("trdateb")
                    ' dblsetoran is the part of this deposit still to be spread.
                    dblsetoran = IIf(IsDBNull(dataReader.GetDecimal("setoran")), 0, dataReader.GetDecimal("setoran"))
                    ' Spreads the deposit over DtAr rows in table order. Only rows whose column 4
                    ' day equals the deposit header day and whose received amount in column 13 is
                    ' positive take a share.
                    For Each roar As DataRow In DSKas1.Tables("DtAr").Rows
                        Try
                            ardef = roar(4)
                            If ardef.ToString("yyyyMMdd") = dtTglb.ToString("yyyyMMdd") And roar(13) > 0 Then
                                If dblsetoran > 0 Then
                                    ' Example: a deposit of 150 over rows that received 100 and
                                    ' 80. The first row gets 100 in column 11, leaving 50; the
                                    ' second gets the remaining 50, leaving 0. Column 10 takes the
                                    ' deposit detail date.
                                    If dblsetoran >= roar(13) Then
                                        roar(10) = dtTgl
                                        roar(11) += roar(13)
                                        dblsetoran = dblsetoran - roar(13)
                                    Else
                                        roar(10) = dtTgl
                                        roar(11) += dblsetoran
                                        dblsetoran = 0
                                    End If
                                Else
                                    ' Once nothing is left, the next qualifying row ends the
                                    ' search. A row visited again by a later deposit adds to its
                                    ' column 11 once more.
                                    Exit For
                                End If
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                Loop

                dataReader.Close()

                ' Replaces each sales code in column 3 with the name from DtSales (code in column
                ' 1, name in column 0). Codes without a match stay as they are.
                For Each Drrow1 As DataRow In DSKas1.Tables("DtAr").Rows
                    strCdSales = Drrow1(3).ToString
                    For Each drrowsales As DataRow In DtSales.Rows
                        If drrowsales(1).ToString.Trim = strCdSales.Trim Then
                            Drrow1(3) = drrowsales(0)
                            Exit For
                        End If
                    Next

                    ' Keeps only the part between the first and second hyphen: "X-123-Y" becomes
                    ' "123". A value with no hyphen is left unchanged.
                    Dim strsdb() As String = Drrow1("nofaktur").ToString.Split(New Char() {"-"c})
                    If strsdb.Length >= 2 Then
                        Drrow1("nofaktur") = strsdb(1)
                    End If
                Next

                ' dtclmCab's sales column is translated the same way, so the report steps compare
                ' names with names.
                For Each Dr1 As DataRow In dtclmCab.Rows
                    strCdSales = Dr1(0).ToString
                    For Each drrowsales As DataRow In DtSales.Rows
                        If drrowsales(1).ToString.Trim = strCdSales.Trim Then
                            Dr1(0) = drrowsales(0)
                            Exit For
                        End If
                    Next
                Next
            End With
        Catch ex As Exception
            ' Load errors end up here. The connection is still closed below, and the report is
            ' built from the rows loaded so far.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        cnDb1.Close()
        If RBtn1.Checked = True Then
            Dim strHoAct, strCabAct As Decimal
            Dim intI As Integer
            Dim strPrintd, strSalesb As String
            strHoAct = 0 : strCabAct = 0 : intI = 0
            strSalesb = ""
            ' Select returns a snapshot sorted by sales and then tglfaktur, so writing saho and
            ' sacab does not disturb the loop order.
            For Each rowba As DataRow In DSKas1.Tables("DtAr").Select("", "sales,tglfaktur")
                ' At the first row of each sales group, the counter resets and opening balances
                ' come from dtclmCab. If no entry matches, the row keeps its own saho and sacab.
                If strSalesb <> rowba("sales") Then
                    strSalesb = rowba("sales")
                    intI = 0
                    For Each dr1 As DataRow In dtclmCab.Rows
                        If dr1(0).ToString.Trim = strSalesb.Trim Then
                            rowba("saho") = dr1(2)
                            rowba("sacab") = dr1(3)
                            Exit For
                        End If
                    Next
                End If
                intI += 1
                ' Every later row in the group starts from the balance carried from the row before
                ' it.
                If intI > 1 Then
                    rowba("saho") = strHoAct
                    rowba("sacab") = strCabAct
                End If
                ' Example: opening saho 100 and a first row with rpjual 50 and rpbank 30 give the
                ' next row a saho of 120. sacab works the same way but subtracts rpkas.
                strHoAct = rowba("saho") + rowba("rpjual") - rowba("rpbank")
                strCabAct = rowba("sacab") + rowba("rpjual") - rowba("rpkas")
            Next
            Dim rptSales As New RptARsales
            ' Stamp format: upper-cased user, then yyyyMMdd, then HHmmss. Each part is padded by
            ' taking the right two characters of "00" plus the number, so month 3 gives "003",
            ' which becomes "03".
            strPrintd = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            rptSales.SetDataSource(DSKas1)
            rptSales.SetParameterValue("strprinted", strPrintd)
            CRptV.Visible = True
            ' The report currently in the viewer is disposed before being replaced, unless it is
            ' the very object being assigned.
            If CRptV.ReportSource IsNot rptSales AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptSales
            ' intPrint 1 turns on printing and export; any other value hides both buttons.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If

        ' Same running balances as the first report, bound to RptARCab instead.
        If RBtn2.Checked = True Then
            Dim strHoAct, strCabAct As Decimal
            Dim intI As Integer
            Dim strPrintd, strSalesb As String
            strHoAct = 0 : strCabAct = 0 : intI = 0
            strSalesb = ""
            For Each rowba As DataRow In DSKas1.Tables("DtAr").Select("", "sales,tglfaktur")
                If strSalesb <> rowba("sales") Then
                    strSalesb = rowba("sales")
                    intI = 0
                    For Each dr1 As DataRow In dtclmCab.Rows
                        If dr1(0).ToString.Trim = strSalesb.Trim Then
                            rowba("saho") = dr1(2)
                            rowba("sacab") = dr1(3)
                            Exit For
                        End If
                    Next
                End If
                intI += 1
                If intI > 1 Then
                    rowba("saho") = strHoAct
                    rowba("sacab") = strCabAct
                End If
                strHoAct = rowba("saho") + rowba("rpjual") - rowba("rpbank")
                strCabAct = rowba("sacab") + rowba("rpjual") - rowba("rpkas")
            Next
            Dim rptCab As New RptARCab
            strPrintd = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            rptCab.SetDataSource(DSKas1)
            rptCab.SetParameterValue("strprinted", strPrintd)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptCab AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptCab
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If
        If RBtn3.Checked = True Then
            Dim strHo, strCab, strTol, strHoAct, strCabAct As Decimal
            Dim strPrintd As String
            strHo = 0 : strCab = 0 : strTol = 0
            Dim xi As Integer = 0
            Dim strSls As String
            ' Collapses DtAr to one row per sales person. For each row, it sums rpjual, rpbank and
            ' rpkas over all rows with the same sales, deletes every match after the first, and
            ' writes the sums onto drow.
            For Each drow As DataRow In DSKas1.Tables("DtAr").Select("", "sales")
                ' Rows deleted while an earlier group was handled can no longer be read. Reading
                ' one throws, and the empty Catch skips it.
                Try
                    strSls = drow("sales")
                    strHo = 0 : strCab = 0 : strTol = 0
                    xi = 0
                    ' The inner Select runs fresh for each outer row, and Select by default
                    ' returns only current rows, so rows deleted earlier are left out.
                    For Each Drowc As DataRow In DSKas1.Tables("DtAr").Select("", "sales")
                        If strSls = Drowc("sales") Then
                            xi = xi + 1
                            strHo = strHo + Drowc("rpjual")
                            strCab = strCab + Drowc("rpbank")
                            strTol = strTol + Drowc("rpkas")
                            If xi > 1 Then
                                Drowc.Delete()
                            End If
                        End If
                    Next
                    ' Example: sales A rows with rpjual 10 and 20 leave one row for A with rpjual
                    ' 30.
                    drow("rpjual") = strHo
                    drow("rpbank") = strCab
                    drow("rpkas") = strTol
                Catch ex As Exception

                End Try

            Next
            strHoAct = 0 : strCabAct = 0 : xi = 0
            ' With one row per sales person, each row simply takes its opening balances, and no
            ' running balance is carried. The sort is by cabang and then sales.
            For Each drow As DataRow In DSKas1.Tables("DtAr").Select("", "cabang,sales")
                strSls = drow("sales")
                For Each DDr As DataRow In dtclmCab.Rows
                    If DDr(0).ToString.Trim = strSls.Trim Then
                        drow("saho") = DDr(2)
                        drow("sacab") = DDr(3)
                        Exit For
                    End If
                Next
            Next
            Dim rptMutasi As New RptARMutasi
            strPrintd = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

            rptMutasi.SetDataSource(DSKas1)
            rptMutasi.SetParameterValue("strprinted", strPrintd)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptMutasi AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptMutasi
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If
        ' The cursor is restored on the normal path; the early exit above restores it on its own.
        Me.Cursor = Cursors.Default
    End Sub

End Class
