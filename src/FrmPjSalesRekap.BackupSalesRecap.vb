' Builds a per-invoice recap in the DtRekapTerimaUang table of DSLapPenjualan1 for one branch and
' the date range picked on the form, filtered by salesperson and, in one mode, by customer. It
' runs six queries in order over one open connection. The first two add one row per invoice from
' its product lines and deposit lines. The next two add a row for each payment date on which cash
' or e-bank money came in. The last two write payment amounts into those rows. Each later step
' finds its rows through a DataTable.Select on no_inv, so the order of the steps matters and the
' table is cleared first.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports System.Math
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class FrmPjSalesRekap
    Inherits System.Windows.Forms.Form

    Public Sub Backup_P_invoice(ByVal strbranch As String)
        Dim conn As New MySqlConnection
        ' The connection comes from NorneMex1.F_con using the shared server, user, password and
        ' main database values. It is opened inside the Try and closed after the Try and Catch, so
        ' it is closed whether or not a query fails.
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Trx is used only once, to get the form code for invoices, which becomes the prefix of
        ' every invoice key built below.
        Dim Trx As New ObteNiaTra
        Dim vFrom, vTo As String
        ' Both ends of the range are formatted as eight-digit year, month, day strings, so they
        ' sort in date order. They are bound as @from and @to, and BETWEEN includes both ends.
        vFrom = DTPTgl1.Value.ToString("yyyyMMdd")
        vTo = DTPTgl2.Value.ToString("yyyyMMdd")
        Dim strForm As String
        ' strForm serves two purposes. It prefixes the invoice key written to the recap rows, and
        ' it is bound as @form, which the payment queries compare with trdarfa.inv_cons so that
        ' only payments against this kind of invoice are read.
        strForm = Trx.F_formcode("INV")
        Dim strSales, strcust, strnmcust, stket As String
        strSales = ""
        ' A blank salesperson combo means no salesperson filter and selects the query variants
        ' without @sales. Otherwise the code in the second cell of the combo's active row is bound
        ' as @sales and compared with cd_sales.
        If CboSales.Text.Trim <> "" Then
            strSales = CboSales.ActiveRow.Cells(1).Text
        End If
        strcust = ""
        ' The customer code is set only when CboBra1 has text and RbtnJenis2 is checked. It is
        ' taken from column 1 of the first DtBra1 row whose trimmed column 0 equals the trimmed
        ' combo text. If no row matches, strcust stays empty and no customer clause is added. Only
        ' the branches taken when RbtnJenis1 is not checked ever append the @cust clause.
        If CboBra1.Text <> "" And RbtnJenis2.Checked = True Then
            For Each dR As DataRow In DtBra1.Rows
                If CboBra1.Text.Trim = dR(0).ToString().Trim Then
                    strcust = dR(1)
                    Exit For
                End If
            Next
        End If
        ' These working variables are shared by all six read loops. Each loop overwrites them for
        ' every reader row, so no value carries over from one row or one step to the next, except
        ' vacd_sales after it has been replaced by its looked-up name in the same iteration.
        Dim nox As Integer
        Dim vaket As String
        Dim vadat1, vachk As Boolean
        Dim vaqty, vadisc, vadisca, vaprice, vatagihan, vatagihanv_sev, vaTotalHit As Decimal
        Dim vadate As Date
        ' A failure anywhere in the six steps jumps to the single Catch. The remaining steps are
        ' skipped, and the rows already added stay in the table.
        Try
            conn.Open()
            Dim sqlc, strType, vacd_cust, vanm_cust, vatype_sales, vacd_sales, vano_faktur, vadisk, vaprod As String
            sqlc = ""

            ' The table is emptied before the first step. Every Select lookup below then sees only
            ' rows added in this call, which keeps a second run over the same range from doubling
            ' the quantities and amounts.
            DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Clear()
            ' There are four query shapes: with or without a salesperson, times RbtnJenis1
            ' (customer and supplier invoices, type_cust 3 and 2) or the other option (branch
            ' invoices, type_cust 1). The same four-way choice is repeated before each of the six
            ' queries.
            If strSales = "" Then
                If RbtnJenis1.Checked = True Then
                    ' RbtnJenis1 reports type_cust 3, with names from master_customer, and
                    ' type_cust 2, from master_supplier. The other option reports type_cust 1,
                    ' with names from master_branch. UNION pairs columns by position and names
                    ' them from the first select, so every select in a union must list the same
                    ' columns in the same order. UNION ALL keeps rows identical in every selected
                    ' column, as the single-select branch does.
                    sqlc = "select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_customer c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @from AND @to) "
                    sqlc = sqlc & " UNION ALL select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_supplier c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @from AND @to) "
                Else
                    ' In the branch-invoice shape, the customer name comes from master_branch.
                    ' This is the only shape that can be narrowed further by @cust.
                    sqlc = " select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_branch c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @from AND @to) "
                    ' The customer clause is appended last, after the date range. It adds one more
                    ' AND to the single select and does not affect the other parts of the query.
                    If strcust <> "" Then
                        sqlc = sqlc & " AND a.`cd_cust`=@cust"
                    End If
                End If
            Else
                ' With a salesperson chosen, each select carries its own cd_sales condition. In a
                ' UNION every select is filtered separately, so both selects in the RbtnJenis1
                ' pair need the condition.
                If RbtnJenis1.Checked = True Then
                    sqlc = "select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_customer c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (a.`trdate` BETWEEN @from AND @to)" & " and a.`cd_sales`=@sales"
                    sqlc = sqlc & " UNION ALL select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_supplier c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @from AND @to)" & " and a.`cd_sales`=@sales"
                Else
                    sqlc = "select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_branch c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @from AND @to)" & " and a.`cd_sales`=@sales"
                    If strcust <> "" Then
                        sqlc = sqlc & " AND a.`cd_cust`=@cust"
                    End If
                End If
            End If
            ' CommandTimeout is in seconds. All six parameters are added even when the SQL text
            ' does not name every one of them, and the same pattern is repeated for each later
            ' query.
            Dim MyCommand As New MySql.Data.MySqlClient.MySqlCommand(sqlc, conn)
            MyCommand.CommandTimeout = 1000
            MyCommand.Parameters.AddWithValue("@branch", strbranch)
            MyCommand.Parameters.AddWithValue("@from", vFrom)
            MyCommand.Parameters.AddWithValue("@to", vTo)
            MyCommand.Parameters.AddWithValue("@sales", strSales)
            MyCommand.Parameters.AddWithValue("@cust", strcust)
            MyCommand.Parameters.AddWithValue("@form", strForm)
            Dim MyReader As MySqlDataReader
            ' The reader returns one row per invoice product line joined to its invoice header. An
            ' invoice with three lines therefore arrives as three rows sharing the same trno,
            ' trdate and header amounts.
            MyReader = MyCommand.ExecuteReader

            Do While MyReader.Read
                ' The invoice number is read as an integer and stored in nox.
                nox = IIf(IsDBNull(MyReader.GetInt32("trno")), "", MyReader.GetInt32("trno"))
                ' The key stored in the recap row and used by every later Select is the form code,
                ' a dot, and the invoice number. For example, a form code F and trno 57 give F.57.
                ' Any change to this format must be made the same way in all six steps, or lookups
                ' stop matching.
                vano_faktur = strForm & "." & nox
                vadate = MyReader.GetDateTime("trdate")
                ' vadisk holds the invoice's no_faktur text and is written to column 8 of a new
                ' row, separate from the key built above.
                vadisk = IIf(IsDBNull(MyReader!no_faktur), "", MyReader!no_faktur)
                vacd_cust = IIf(IsDBNull(MyReader!cd_cust), "", MyReader!cd_cust)
                vanm_cust = IIf(IsDBNull(MyReader!name), "", MyReader!name)
                vatype_sales = IIf(IsDBNull(MyReader!type_sales), "", MyReader!type_sales)
                vacd_sales = IIf(IsDBNull(MyReader!cd_sales), "", MyReader!cd_sales)
                vaprod = IIf(IsDBNull(MyReader!product), "", MyReader!product)
                ' Null numeric fields are replaced by zero, so a missing quantity or amount adds
                ' nothing to the totals below.
                vaqty = IIf(IsDBNull(MyReader.GetDecimal("qty")), 0, MyReader.GetDecimal("qty"))
                vadisc = IIf(IsDBNull(MyReader.GetDecimal("disc")), 0, MyReader.GetDecimal("disc"))
                vadisca = IIf(IsDBNull(MyReader.GetDecimal("disca")), 0, MyReader.GetDecimal("disca"))
                vaprice = IIf(IsDBNull(MyReader.GetDecimal("price")), 0, MyReader.GetDecimal("price"))
                vatagihan = IIf(IsDBNull(MyReader.GetDecimal("tagihan")), 0, MyReader.GetDecimal("tagihan"))
                vatagihanv_sev = IIf(IsDBNull(MyReader.GetDecimal("tagihan_sev")), 0, MyReader.GetDecimal("tagihan_sev"))
                ' The line value is quantity times price, minus the line's absolute discount. For
                ' example, qty 10 at price 5000 with disca 2000 gives 48000.
                vaTotalHit = (vaqty * vaprice) - vadisca
                ' The header discount disc is treated as a percentage of the line value and
                ' applied after the line discount. Continuing the example, disc 10 removes 4800
                ' and leaves 43200. A zero or negative disc leaves the value unchanged.
                If vadisc > 0 Then
                    vaTotalHit = vaTotalHit - (vadisc / 100 * vaTotalHit)
                End If
                ' vadat1 records whether a recap row for this invoice already exists. If it stays
                ' False, a new row is added below.
                vadat1 = False

                ' The lookup finds recap rows whose no_inv equals this invoice's key, sorted by
                ' no_inv and then tgl. In this step only rows added by earlier lines of the same
                ' invoice can match.
                For Each vadarksales As DataRow In DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & vano_faktur.Trim & "'", "no_inv,tgl")
                    Try

                        ' The product code is lowercased and matched to a quantity column of the
                        ' same name, except that lt goes to ilt, sevm5 to sevm3 and sevi5 to
                        ' sevi3. A code not listed adds no quantity, but the row still counts as
                        ' found.
                        Select Case vaprod.ToLower
                            Case "i10"
                                vadarksales("i10") += vaqty
                            Case "i100"
                                vadarksales("i100") += vaqty
                            Case "i15"
                                vadarksales("i15") += vaqty
                            Case "i25"
                                vadarksales("i25") += vaqty
                            Case "i5"
                                vadarksales("i5") += vaqty
                            Case "i50"
                                vadarksales("i50") += vaqty
                            Case "lt"
                                vadarksales("ilt") += vaqty
                            Case "m10"
                                vadarksales("m10") += vaqty
                            Case "m100"
                                vadarksales("m100") += vaqty
                            Case "m25"
                                vadarksales("m25") += vaqty
                            Case "m50"
                                vadarksales("m50") += vaqty
                            Case "sevm"
                                vadarksales("sevm") += vaqty
                            Case "sevm5"
                                vadarksales("sevm3") += vaqty
                            Case "sevi"
                                vadarksales("sevi") += vaqty
                            Case "sevi5"
                                vadarksales("sevi3") += vaqty
                            Case "so10"
                                vadarksales("so10") += vaqty
                            Case "so100"
                                vadarksales("so100") += vaqty
                            Case "so20"
                                vadarksales("so20") += vaqty
                            Case "so50"
                                vadarksales("so50") += vaqty
                            Case "spi"
                                vadarksales("spi") += vaqty
                            Case "spi5"
                                vadarksales("spi5") += vaqty
                            Case "spi3"
                                vadarksales("spi3") += vaqty
                            Case "spm"
                                vadarksales("spm") += vaqty
                            Case "spm5"
                                vadarksales("spm5") += vaqty
                            Case "spm3"
                                vadarksales("spm3") += vaqty
                            Case "spso"
                                vadarksales("spso") += vaqty
                            Case "spso5"
                                vadarksales("spso5") += vaqty
                            Case "sv10"
                                vadarksales("sv10") += vaqty
                            Case "sv100"
                                vadarksales("sv100") += vaqty
                            Case "sv25"
                                vadarksales("sv25") += vaqty
                            Case "sv5"
                                vadarksales("sv5") += vaqty
                            Case "sv50"
                                vadarksales("sv50") += vaqty
                            Case "iin25"
                                vadarksales("iin25") += vaqty
                        End Select
                        ' Exit For means the quantity is added only to the first matching row,
                        ' which is the one with the earliest tgl in the sort order. If the column
                        ' update throws, the Catch leaves vadat1 False and the next matching row
                        ' is tried instead.
                        vadat1 = True
                        Exit For
                    Catch ex As Exception
                    End Try
                Next
                ' No existing row was found for this invoice, so one is created. Its salesperson
                ' column shows a looked-up name instead of the raw code when the lookup succeeds.
                If vadat1 = False Then
                    vaket = ""
                    ' type_sales chooses which lookup table resolves cd_sales. For types 1 to 3,
                    ' the code is matched on column 0 and replaced with column 1. Any other type,
                    ' or a code with no match, keeps the raw cd_sales.
                    Select Case vatype_sales
                        Case "1"
                            For Each drow As DataRow In DtBra1.Rows
                                If drow(0).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(1)
                                    Exit For
                                End If
                            Next

                        Case "2"
                            For Each drow As DataRow In DtSup.Rows
                                If drow(0).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For Each drow As DataRow In Dtloc.Rows
                                If drow(0).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(1)
                                    Exit For
                                End If
                            Next
                        ' Type 4 is matched the other way round: the code is compared with column
                        ' 1 of DtSales and replaced with column 0. Column 2 of that row fills
                        ' vaket, which stays empty for every other type.
                        Case "4"
                            For Each drow As DataRow In DtSales.Rows
                                If drow(1).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(0)
                                    vaket = drow(2)
                                    Exit For
                                End If
                            Next
                    End Select
                    ' Columns are filled by position for the first eleven and by name for the
                    ' rest. This ties the code to the column order of DtRekapTerimaUang.
                    Dim drnew As DataRow = DSLapPenjualan1.Tables("DtRekapTerimaUang").NewRow
                    drnew(0) = strcompany
                    ' For a row created from invoice lines, both the recap date in column 1 and
                    ' column 9 hold the invoice date. The payment steps later compare column 1
                    ' against payment dates.
                    drnew(1) = vadate
                    ' The branch column shows the text of CboBra, not the strbranch code used in
                    ' the queries.
                    drnew(2) = CboBra.Text
                    drnew(3) = vacd_sales
                    drnew(4) = vaket
                    drnew(5) = vacd_cust
                    drnew(6) = vanm_cust
                    drnew(7) = vano_faktur
                    drnew(8) = vadisk
                    drnew(9) = vadate
                    ' Column 10 and byr_ar both start at the invoice's tagihan. Step five later
                    ' recomputes byr_ar from tot_jual and the same-day payments.
                    drnew(10) = vatagihan
                    drnew("byr_ar") = vatagihan
                    ' Only the first line of an invoice sets its product column on the new row.
                    ' Later lines reach the matching loop above and add to the existing row.
                    ' Columns left unset keep the table's default value for a new row.
                    Select Case vaprod.ToLower
                        Case "i10"
                            drnew("i10") = vaqty
                        Case "i100"
                            drnew("i100") = vaqty
                        Case "i15"
                            drnew("i15") = vaqty
                        Case "i25"
                            drnew("i25") = vaqty
                        Case "i5"
                            drnew("i5") = vaqty
                        Case "i50"
                            drnew("i50") = vaqty
                        Case "lt"
                            drnew("ilt") = vaqty
                        Case "m10"
                            drnew("m10") = vaqty
                        Case "m100"
                            drnew("m100") = vaqty
                        Case "m25"
                            drnew("m25") = vaqty
                        Case "m50"
                            drnew("m50") = vaqty
                        Case "sevm"
                            drnew("sevm") = vaqty
                        Case "sevm5"
                            drnew("sevm3") = vaqty
                        Case "sevi"
                            drnew("sevi") = vaqty
                        Case "sevi5"
                            drnew("sevi3") = vaqty
                        Case "so10"
                            drnew("so10") = vaqty
                        Case "so100"
                            drnew("so100") = vaqty
                        Case "so20"
                            drnew("so20") = vaqty
                        Case "so50"
                            drnew("so50") = vaqty
                        Case "spi"
                            drnew("spi") = vaqty
                        Case "spi5"
                            drnew("spi5") = vaqty
                        Case "spi3"
                            drnew("spi3") = vaqty
                        Case "spm"
                            drnew("spm") = vaqty
                        Case "spm5"
                            drnew("spm5") = vaqty
                        Case "spm3"
                            drnew("spm3") = vaqty
                        Case "spso"
                            drnew("spso") = vaqty
                        Case "spso5"
                            drnew("spso5") = vaqty
                        Case "sv10"
                            drnew("sv10") = vaqty
                        Case "sv100"
                            drnew("sv100") = vaqty
                        Case "sv25"
                            drnew("sv25") = vaqty
                        Case "sv5"
                            drnew("sv5") = vaqty
                        Case "sv50"
                            drnew("sv50") = vaqty
                        Case "iin25"
                            drnew("iin25") = vaqty
                    End Select
                    ' Once added, the row is visible to the Select in the next reader iteration.
                    ' This is how all lines of one invoice collapse into a single recap row.
                    DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Add(drnew)
                End If
            Loop
            ' The reader is closed before the next command runs on the same connection, because a
            ' MySqlConnection allows only one open reader at a time.
            MyReader.Close()
            'pelunasan depo distri
            If strSales = "" Then
                If RbtnJenis1.Checked = True Then
                    sqlc = "select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_customer c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (a.`trdate` BETWEEN @from AND @to) "
                    sqlc = sqlc & " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_supplier c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (a.`trdate` BETWEEN @from AND @to) "
                Else
                    sqlc = " select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_branch c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (a.`trdate` BETWEEN @from AND @to) "
                    If strcust <> "" Then
                        sqlc = sqlc & " AND a.`cd_cust`=@cust"
                    End If
                End If
            Else
                If RbtnJenis1.Checked = True Then
                    sqlc = "select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_customer c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (a.`trdate` BETWEEN @from AND @to) " & " and a.`cd_sales`=@sales"
                    sqlc = sqlc & " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_supplier c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (a.`trdate` BETWEEN @from AND @to) " & " and a.`cd_sales`=@sales"
                Else
                    sqlc = " select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_branch c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (a.`trdate` BETWEEN @from AND @to) " & " and a.`cd_sales`=@sales"
                    If strcust <> "" Then
                        sqlc = sqlc & " AND a.`cd_cust`=@cust"
                    End If
                End If
            End If
            MyCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlc, conn)
            MyCommand.CommandTimeout = 1000
            MyCommand.Parameters.AddWithValue("@branch", strbranch)
            MyCommand.Parameters.AddWithValue("@from", vFrom)
            MyCommand.Parameters.AddWithValue("@to", vTo)
            MyCommand.Parameters.AddWithValue("@sales", strSales)
            MyCommand.Parameters.AddWithValue("@cust", strcust)
            MyCommand.Parameters.AddWithValue("@form", strForm)
            MyReader = MyCommand.ExecuteReader

            ' Each deposit line is keyed with the same form-code-dot-trno format, so it finds any
            ' row already created for the same invoice by the product lines in the first step.
            Do While MyReader.Read
                nox = IIf(IsDBNull(MyReader.GetInt32("trno")), "", MyReader.GetInt32("trno"))
                vano_faktur = strForm & "." & nox
                vadate = MyReader.GetDateTime("trdate")
                vadisk = IIf(IsDBNull(MyReader!no_faktur), "", MyReader!no_faktur)
                vacd_cust = IIf(IsDBNull(MyReader!cd_cust), "", MyReader!cd_cust)
                vanm_cust = IIf(IsDBNull(MyReader!name), "", MyReader!name)
                vatype_sales = IIf(IsDBNull(MyReader!type_sales), "", MyReader!type_sales)
                vacd_sales = IIf(IsDBNull(MyReader!cd_sales), "", MyReader!cd_sales)
                vaprod = IIf(IsDBNull(MyReader!from_MSISDN), "", MyReader!from_MSISDN)
                vaqty = IIf(IsDBNull(MyReader.GetDecimal("qty")), 0, MyReader.GetDecimal("qty"))
                vadisc = IIf(IsDBNull(MyReader.GetDecimal("disc")), 0, MyReader.GetDecimal("disc"))
                ' Here the line value starts from bayar instead of quantity times price, and the
                ' header percentage disc is applied in the same way as in the first step.
                vaTotalHit = IIf(IsDBNull(MyReader.GetDecimal("bayar")), 0, MyReader.GetDecimal("bayar"))
                vatagihanv_sev = IIf(IsDBNull(MyReader.GetDecimal("tagihan_sev")), 0, MyReader.GetDecimal("tagihan_sev"))
                If vadisc > 0 Then
                    vaTotalHit = vaTotalHit - (vadisc / 100 * vaTotalHit)
                End If
                vadat1 = False
                ' There is no Exit For, so the deposit quantity is added to the sevdeposit column
                ' of every row that already carries this invoice's key, not just the first one.
                For Each vadarksales As DataRow In DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & vano_faktur.Trim & "'", "no_inv,tgl")
                    Try
                        vadarksales("sevdeposit") += vaqty
                        vadat1 = True
                    Catch ex As Exception
                    End Try
                Next
                ' A new row is added only when the invoice has no recap row yet, meaning it had
                ' deposit lines but no product lines in range.
                If vadat1 = False Then
                    vaket = ""
                    Select Case vatype_sales
                        Case "1"
                            For Each drow As DataRow In DtBra1.Rows
                                If drow(0).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(1)
                                    Exit For
                                End If
                            Next

                        Case "2"
                            For Each drow As DataRow In DtSup.Rows
                                If drow(0).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For Each drow As DataRow In Dtloc.Rows
                                If drow(0).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(1)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            For Each drow As DataRow In DtSales.Rows
                                If drow(1).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(0)
                                    vaket = drow(2)
                                    Exit For
                                End If
                            Next
                    End Select
                    Dim drnew As DataRow = DSLapPenjualan1.Tables("DtRekapTerimaUang").NewRow
                    drnew(0) = strcompany
                    drnew(1) = vadate
                    drnew(2) = CboBra.Text
                    drnew(3) = vacd_sales
                    drnew(4) = vaket
                    drnew(5) = vacd_cust
                    drnew(6) = vanm_cust
                    drnew(7) = vano_faktur
                    drnew(8) = vadisk
                    drnew(9) = vadate
                    ' Rows created from deposit lines use tagihan_sev for column 10 and byr_ar,
                    ' where product-line rows use tagihan.
                    drnew(10) = vatagihanv_sev
                    drnew("byr_ar") = vatagihanv_sev
                    ' Each deposit line that finds no row creates a new one. A second line of the
                    ' same invoice then finds that row and is added to it by the loop above.
                    drnew("sevdeposit") = vaqty
                    DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Add(drnew)
                End If
            Loop
            ' The third step adds recap rows dated by payment. It joins payment headers (trharfa
            ' d) and payment details (trdarfa e) to the invoice and its product lines. It filters
            ' on the payment date range, on inv_cons equal to the form code, and on a positive
            ' cash plus e-bank amount.
            MyReader.Close()
            'Dismpan all cust cash
            Dim vadate1, vadate2 As Date
            If strSales = "" Then
                If RbtnJenis1.Checked = True Then
                    sqlc = "select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_customer c,`trharfa` d,`trdarfa` e where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (d.`trdate` BETWEEN @from AND @to) and e.`inv_cons`=@form AND e.`cash`+e.`ebank`>0"
                    ' These selects are combined with UNION, not UNION ALL. UNION drops result
                    ' rows that are identical in every selected column, date_edit included.
                    sqlc = sqlc & " UNION select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_supplier c,`trharfa` d,`trdarfa` e where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (d.`trdate` BETWEEN @from AND @to) and e.`inv_cons`=@form AND e.`cash`+e.`ebank`>0"
                Else
                    sqlc = " select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_branch c,`trharfa` d,`trdarfa` e where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (d.`trdate` BETWEEN @from AND @to) and e.`inv_cons`=@form AND e.`cash`+e.`ebank`>0"
                    If strcust <> "" Then
                        sqlc = sqlc & " AND a.`cd_cust`=@cust"
                    End If
                End If
            Else
                If RbtnJenis1.Checked = True Then
                    sqlc = "select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_customer c,`trharfa` d,`trdarfa` e where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch and a.`cd_sales`=@sales" & " AND (d.`trdate` BETWEEN @from AND @to) and e.`inv_cons`=@form AND e.`cash`+e.`ebank`>0"
                    sqlc = sqlc & " UNION select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_supplier c,`trharfa` d,`trdarfa` e where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch and a.`cd_sales`=@sales" & " AND (d.`trdate` BETWEEN @from AND @to) and e.`inv_cons`=@form AND e.`cash`+e.`ebank`>0"
                Else
                    sqlc = " select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_branch c,`trharfa` d,`trdarfa` e where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch and a.`cd_sales`=@sales" & " AND (d.`trdate` BETWEEN @from AND @to) and e.`inv_cons`=@form AND e.`cash`+e.`ebank`>0"
                    If strcust <> "" Then
                        sqlc = sqlc & " AND a.`cd_cust`=@cust"
                    End If
                End If
            End If
            MyCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlc, conn)
            MyCommand.CommandTimeout = 1000
            MyCommand.Parameters.AddWithValue("@branch", strbranch)
            MyCommand.Parameters.AddWithValue("@from", vFrom)
            MyCommand.Parameters.AddWithValue("@to", vTo)
            MyCommand.Parameters.AddWithValue("@sales", strSales)
            MyCommand.Parameters.AddWithValue("@cust", strcust)
            MyCommand.Parameters.AddWithValue("@form", strForm)
            MyReader = MyCommand.ExecuteReader
            Do While MyReader.Read
                nox = IIf(IsDBNull(MyReader.GetInt32("trno")), "", MyReader.GetInt32("trno"))
                vano_faktur = strForm & "." & nox
                vadate = MyReader.GetDateTime("trdate")
                ' dt_bayar is the payment header's trdate. It becomes the recap date of any row
                ' created in this step, while trdate stays the invoice date.
                vadate1 = MyReader.GetDateTime("dt_bayar")
                vadisk = IIf(IsDBNull(MyReader!no_faktur), "", MyReader!no_faktur)
                vacd_cust = IIf(IsDBNull(MyReader!cd_cust), "", MyReader!cd_cust)
                vanm_cust = IIf(IsDBNull(MyReader!name), "", MyReader!name)
                vatype_sales = IIf(IsDBNull(MyReader!type_sales), "", MyReader!type_sales)
                vacd_sales = IIf(IsDBNull(MyReader!cd_sales), "", MyReader!cd_sales)
                vaprod = IIf(IsDBNull(MyReader!product), "", MyReader!product)
                vaqty = IIf(IsDBNull(MyReader.GetDecimal("qty")), 0, MyReader.GetDecimal("qty"))
                vadisc = IIf(IsDBNull(MyReader.GetDecimal("disc")), 0, MyReader.GetDecimal("disc"))
                vadisca = IIf(IsDBNull(MyReader.GetDecimal("disca")), 0, MyReader.GetDecimal("disca"))
                vaprice = IIf(IsDBNull(MyReader.GetDecimal("price")), 0, MyReader.GetDecimal("price"))
                vatagihan = IIf(IsDBNull(MyReader.GetDecimal("tagihan")), 0, MyReader.GetDecimal("tagihan"))
                vaTotalHit = (vaqty * vaprice) - vadisca
                If vadisc > 0 Then
                    vaTotalHit = vaTotalHit - (vadisc / 100 * vaTotalHit)
                End If
                vadat1 = False
                ' A row already exists for this payment only if it has the same invoice key and
                ' its column 1 date falls on the same day as the payment. A payment on the
                ' invoice's own date therefore matches the row made in the first step.
                For Each vadarksales As DataRow In DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & vano_faktur.Trim & "'", "no_inv,tgl")
                    Try
                        vadate2 = vadarksales(1)
                        ' Both dates are turned into eight-digit day strings, so the time of day
                        ' is ignored. A row value that cannot be read as a date throws, the Catch
                        ' skips it, and the search moves on.
                        If vadate2.ToString("yyyyMMdd") = vadate1.ToString("yyyyMMdd") Then
                            vadat1 = True
                            Exit For
                        End If
                    Catch ex As Exception
                    End Try
                Next
                ' When no row for this invoice and payment day exists, a new row is added. Later
                ' product lines of the same payment then find it through the loop above and add
                ' nothing more.
                If vadat1 = False Then
                    vaket = ""
                    Select Case vatype_sales
                        Case "1"
                            For Each drow As DataRow In DtBra1.Rows
                                If drow(0).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(1)
                                    Exit For
                                End If
                            Next

                        Case "2"
                            For Each drow As DataRow In DtSup.Rows
                                If drow(0).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For Each drow As DataRow In Dtloc.Rows
                                If drow(0).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(1)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            For Each drow As DataRow In DtSales.Rows
                                If drow(1).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(0)
                                    vaket = drow(2)
                                    Exit For
                                End If
                            Next
                    End Select
                    Dim drnew As DataRow = DSLapPenjualan1.Tables("DtRekapTerimaUang").NewRow
                    drnew(0) = strcompany
                    ' Column 1 holds the payment date and column 9 the invoice date. Step five
                    ' relies on this to tell same-day payments apart from later settlements.
                    drnew(1) = vadate1
                    drnew(2) = CboBra.Text
                    drnew(3) = vacd_sales
                    drnew(4) = vaket
                    drnew(5) = vacd_cust
                    drnew(6) = vanm_cust
                    drnew(7) = vano_faktur
                    drnew(8) = vadisk
                    drnew(9) = vadate
                    drnew(10) = vatagihan
                    ' The new row's column 10 and byr_ar start at the invoice's tagihan, just as
                    ' for rows from the first step.
                    drnew("byr_ar") = vatagihan
                    ' Only the product of the first line that creates the row is recorded. Later
                    ' lines of the same invoice and payment day find the row and add no quantity.
                    Select Case vaprod.ToLower
                        Case "i10"
                            drnew("i10") = vaqty
                        Case "i100"
                            drnew("i100") = vaqty
                        Case "i15"
                            drnew("i15") = vaqty
                        Case "i25"
                            drnew("i25") = vaqty
                        Case "i5"
                            drnew("i5") = vaqty
                        Case "i50"
                            drnew("i50") = vaqty
                        Case "lt"
                            drnew("ilt") = vaqty
                        Case "m10"
                            drnew("m10") = vaqty
                        Case "m100"
                            drnew("m100") = vaqty
                        Case "m25"
                            drnew("m25") = vaqty
                        Case "m50"
                            drnew("m50") = vaqty
                        Case "sevm"
                            drnew("sevm") = vaqty
                        Case "sevm5"
                            drnew("sevm3") = vaqty
                        Case "sevi"
                            drnew("sevi") = vaqty
                        Case "sevi5"
                            drnew("sevi3") = vaqty
                        Case "so10"
                            drnew("so10") = vaqty
                        Case "so100"
                            drnew("so100") = vaqty
                        Case "so20"
                            drnew("so20") = vaqty
                        Case "so50"
                            drnew("so50") = vaqty
                        Case "spi"
                            drnew("spi") = vaqty
                        Case "spi5"
                            drnew("spi5") = vaqty
                        Case "spi3"
                            drnew("spi3") = vaqty
                        Case "spm"
                            drnew("spm") = vaqty
                        Case "spm5"
                            drnew("spm5") = vaqty
                        Case "spm3"
                            drnew("spm3") = vaqty
                        Case "spso"
                            drnew("spso") = vaqty
                        Case "spso5"
                            drnew("spso5") = vaqty
                        Case "sv10"
                            drnew("sv10") = vaqty
                        Case "sv100"
                            drnew("sv100") = vaqty
                        Case "sv25"
                            drnew("sv25") = vaqty
                        Case "sv5"
                            drnew("sv5") = vaqty
                        Case "sv50"
                            drnew("sv50") = vaqty
                        Case "iin25"
                            drnew("iin25") = vaqty
                    End Select
                    DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Add(drnew)
                End If
            Loop
            MyReader.Close()
            'Dismpan depo distri cash
            If strSales = "" Then
                ' The fourth step repeats the third for deposit lines in trdinvfb. It adds a row
                ' per invoice and payment day when none exists yet.
                If RbtnJenis1.Checked = True Then
                    sqlc = "select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_customer c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (d.`trdate` BETWEEN @from AND @to) and e.`inv_cons`=@form AND e.`cash`+e.`ebank`>0 "
                    sqlc = sqlc & " union select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_supplier c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (d.`trdate` BETWEEN @from AND @to) and e.`inv_cons`=@form AND e.`cash`+e.`ebank`>0"
                Else
                    sqlc = " select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_branch c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch " & " AND (d.`trdate` BETWEEN @from AND @to) and e.`inv_cons`=@form AND e.`cash`+e.`ebank`>0"
                    If strcust <> "" Then
                        sqlc = sqlc & " AND a.`cd_cust`=@cust"
                    End If
                End If
            Else
                If RbtnJenis1.Checked = True Then
                    ' In these selects tagihan_sev comes before dt_bayar, unlike the variants
                    ' without a salesperson. Fields are read by name, so the order matters only in
                    ' that both selects of the pair must match each other.
                    sqlc = "select d.`date_edit`,a.`trno`,a.`trdate`,a.`tagihan_sev`,d.`trdate` as `dt_bayar`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_customer c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch and a.`cd_sales`=@sales" & " AND (d.`trdate` BETWEEN @from AND @to) and e.`inv_cons`=@form AND e.`cash`+e.`ebank`>0"
                    sqlc = sqlc & " union select d.`date_edit`,a.`trno`,a.`trdate`,a.`tagihan_sev`,d.`trdate` as `dt_bayar`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_supplier c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch and a.`cd_sales`=@sales" & " AND (d.`trdate` BETWEEN @from AND @to) and e.`inv_cons`=@form AND e.`cash`+e.`ebank`>0"
                Else
                    sqlc = " select d.`date_edit`,a.`trno`,a.`trdate`,a.`tagihan_sev`,d.`trdate` as `dt_bayar`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_branch c  ,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch and a.`cd_sales`=@sales" & " AND (d.`trdate` BETWEEN @from AND @to) and e.`inv_cons`=@form AND e.`cash`+e.`ebank`>0"
                    If strcust <> "" Then
                        sqlc = sqlc & " AND a.`cd_cust`=@cust"
                    End If
                End If
            End If
            MyCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlc, conn)
            MyCommand.CommandTimeout = 1000
            MyCommand.Parameters.AddWithValue("@branch", strbranch)
            MyCommand.Parameters.AddWithValue("@from", vFrom)
            MyCommand.Parameters.AddWithValue("@to", vTo)
            MyCommand.Parameters.AddWithValue("@sales", strSales)
            MyCommand.Parameters.AddWithValue("@cust", strcust)
            MyCommand.Parameters.AddWithValue("@form", strForm)
            MyReader = MyCommand.ExecuteReader
            Do While MyReader.Read
                nox = IIf(IsDBNull(MyReader.GetInt32("trno")), "", MyReader.GetInt32("trno"))
                vano_faktur = strForm & "." & nox
                vadate = MyReader.GetDateTime("trdate")
                vadate1 = MyReader.GetDateTime("dt_bayar")

                vadisk = IIf(IsDBNull(MyReader!no_faktur), "", MyReader!no_faktur)
                vacd_cust = IIf(IsDBNull(MyReader!cd_cust), "", MyReader!cd_cust)
                vanm_cust = IIf(IsDBNull(MyReader!name), "", MyReader!name)
                vatype_sales = IIf(IsDBNull(MyReader!type_sales), "", MyReader!type_sales)
                vacd_sales = IIf(IsDBNull(MyReader!cd_sales), "", MyReader!cd_sales)
                vaprod = IIf(IsDBNull(MyReader!from_MSISDN), "", MyReader!from_MSISDN)
                vaqty = IIf(IsDBNull(MyReader.GetDecimal("qty")), 0, MyReader.GetDecimal("qty"))
                vadisc = IIf(IsDBNull(MyReader.GetDecimal("disc")), 0, MyReader.GetDecimal("disc"))
                vaTotalHit = IIf(IsDBNull(MyReader.GetDecimal("bayar")), 0, MyReader.GetDecimal("bayar"))
                vatagihanv_sev = IIf(IsDBNull(MyReader.GetDecimal("tagihan_sev")), 0, MyReader.GetDecimal("tagihan_sev"))
                If vadisc > 0 Then
                    vaTotalHit = vaTotalHit - (vadisc / 100 * vaTotalHit)
                End If
                vadat1 = False
                ' The same invoice-and-day search as in the third step. A row created there for
                ' the same payment day blocks a second row here.
                For Each vadarksales As DataRow In DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & vano_faktur.Trim & "'", "no_inv,tgl")
                    Try
                        vadate2 = vadarksales(1)
                        If vadate2.ToString("yyyyMMdd") = vadate1.ToString("yyyyMMdd") Then
                            vadat1 = True
                            Exit For
                        End If
                    Catch ex As Exception
                    End Try
                Next
                If vadat1 = False Then
                    vaket = ""
                    Select Case vatype_sales
                        Case "1"
                            For Each drow As DataRow In DtBra1.Rows
                                If drow(0).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(1)
                                    Exit For
                                End If
                            Next

                        Case "2"
                            For Each drow As DataRow In DtSup.Rows
                                If drow(0).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For Each drow As DataRow In Dtloc.Rows
                                If drow(0).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(1)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            For Each drow As DataRow In DtSales.Rows
                                If drow(1).ToString().Trim = vacd_sales.Trim Then
                                    vacd_sales = drow(0)
                                    vaket = drow(2)
                                    Exit For
                                End If
                            Next
                    End Select
                    Dim drnew As DataRow = DSLapPenjualan1.Tables("DtRekapTerimaUang").NewRow
                    drnew(0) = strcompany
                    drnew(1) = vadate1
                    drnew(2) = CboBra.Text
                    drnew(3) = vacd_sales
                    drnew(4) = vaket
                    drnew(5) = vacd_cust
                    drnew(6) = vanm_cust
                    drnew(7) = vano_faktur
                    drnew(8) = vadisk
                    drnew(9) = vadate
                    ' Deposit-based payment rows take tagihan_sev for column 10 and byr_ar, and
                    ' record the line quantity in sevdeposit.
                    drnew(10) = vatagihanv_sev
                    drnew("byr_ar") = vatagihanv_sev
                    drnew("sevdeposit") = vaqty
                    DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Add(drnew)
                End If
            Loop
            MyReader.Close()
            'byr_ar cust
            Dim vacash, vaebank As Decimal
            ' The fifth step reads payment details in the range: one row per trdarfa line with a
            ' positive cash plus e-bank amount, joined to its invoice header for the invoice date.
            ' RbtnJenis1 selects every type_cust other than 1, and the other option selects
            ' type_cust 1.
            If strSales = "" Then
                If RbtnJenis1.Checked = True Then
                    sqlc = "select a.`date_edit`, a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@form AND (a.`trdate` BETWEEN @from AND @to)"
                    sqlc = sqlc & " and c.`type_cust`<>'1' AND b.`cash`+b.`ebank`>0"
                Else
                    sqlc = "select a.`date_edit`, a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@form AND (a.`trdate` BETWEEN @from AND @to)"
                    sqlc = sqlc & " and c.`type_cust`='1' AND b.`cash`+b.`ebank`>0"
                    If strcust <> "" Then
                        sqlc = sqlc & " AND c.`cd_cust`=@cust"
                    End If
                End If
            Else
                If RbtnJenis1.Checked = True Then
                    ' With a salesperson chosen, the filter here is on the payment header's
                    ' cd_sales, not the invoice's.
                    sqlc = "select a.`date_edit`, a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@form AND (a.`trdate` BETWEEN @from AND @to) and a.`cd_sales`=@sales"
                    sqlc = sqlc & " and c.`type_cust`<>'1' AND b.`cash`+b.`ebank`>0"
                Else
                    sqlc = "select a.`date_edit`, a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@form AND (a.`trdate` BETWEEN @from AND @to) and a.`cd_sales`=@sales"
                    sqlc = sqlc & " and c.`type_cust`='1' AND b.`cash`+b.`ebank`>0"
                    If strcust <> "" Then
                        sqlc = sqlc & " AND c.`cd_cust`=@cust"
                    End If
                End If
            End If
            MyCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlc, conn)
            MyCommand.CommandTimeout = 1000
            MyCommand.Parameters.AddWithValue("@branch", strbranch)
            MyCommand.Parameters.AddWithValue("@from", vFrom)
            MyCommand.Parameters.AddWithValue("@to", vTo)
            MyCommand.Parameters.AddWithValue("@sales", strSales)
            MyCommand.Parameters.AddWithValue("@cust", strcust)
            MyCommand.Parameters.AddWithValue("@form", strForm)
            MyReader = MyCommand.ExecuteReader
            ' Cash and e-bank amounts are reset before the loop and then overwritten for each
            ' reader row. Nulls become zero.
            vacash = 0
            vaebank = 0
            Do While MyReader.Read
                ' The detail's inv_no is turned into the same invoice key as before, so the
                ' payment finds the recap rows of the invoice it pays.
                nox = IIf(IsDBNull(MyReader.GetInt32("inv_no")), "", MyReader.GetInt32("inv_no"))
                vano_faktur = strForm & "." & nox
                vadate = MyReader.GetDateTime("trdate")
                vadate1 = MyReader.GetDateTime("date_inv")
                vacash = IIf(IsDBNull(MyReader.GetDecimal("cash")), 0, MyReader.GetDecimal("cash"))
                vaebank = IIf(IsDBNull(MyReader.GetDecimal("ebank")), 0, MyReader.GetDecimal("ebank"))
                ' Only a row whose column 1 day equals the payment day is updated, and Exit For
                ' stops after the first such row in tgl order.
                For Each vadarksales As DataRow In DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & vano_faktur.Trim & "'", "no_inv,tgl")
                    Try
                        vadate2 = vadarksales(1)
                        If vadate2.ToString("yyyyMMdd") = vadate.ToString("yyyyMMdd") Then
                            ' When the payment day also equals the invoice day, the money counts
                            ' as paid at sale. byr_tunai and byr_ebank grow, and byr_ar becomes
                            ' tot_jual minus their sum. For example, with tot_jual 100000,
                            ' byr_tunai 30000 and byr_ebank 20000, byr_ar becomes 50000.
                            If vadate.ToString("yyyyMMdd") = vadate1.ToString("yyyyMMdd") Then
                                If vacash > 0 Then
                                    vadarksales("byr_tunai") += vacash
                                End If
                                If vaebank > 0 Then
                                    vadarksales("byr_ebank") += vaebank
                                End If
                                vadarksales("byr_ar") = vadarksales("tot_jual") - (vadarksales("byr_tunai") + vadarksales("byr_ebank"))
                            Else
                                ' A payment on a later day than the invoice is recorded as a
                                ' settlement of the amount owed. It goes to lunas1_ar_tunai and
                                ' lunas1_ar_ebank on the row for that payment day, and byr_ar is
                                ' left as it is.
                                If vacash > 0 Then
                                    vadarksales("lunas1_ar_tunai") += vacash
                                End If
                                If vaebank > 0 Then
                                    vadarksales("lunas1_ar_ebank") += vaebank
                                End If
                            End If
                            Exit For
                        End If
                    Catch ex As Exception
                    End Try
                Next
            Loop
            MyReader.Close()
            'byr_ar cust lunas bln lalu
            If strSales = "" Then
                If RbtnJenis1.Checked = True Then
                    ' The sixth step reads every qualifying payment dated before @to, with no
                    ' lower bound. It uses them to lower the outstanding amount on recap rows
                    ' dated after each payment.
                    sqlc = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@form AND a.`trdate`<@to"
                    sqlc = sqlc & " and c.`type_cust`<>'1' AND b.`cash`+b.`ebank`>0"
                Else
                    ' The branch-invoice variant may again be narrowed to one customer, through
                    ' the invoice header's cd_cust.
                    sqlc = "select a.`date_edit`, a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@form AND a.`trdate`<@to"
                    sqlc = sqlc & " and c.`type_cust`='1' AND b.`cash`+b.`ebank`>0"
                    If strcust <> "" Then
                        sqlc = sqlc & " AND c.`cd_cust`=@cust"
                    End If
                End If
            Else
                If RbtnJenis1.Checked = True Then
                    sqlc = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@form AND a.`trdate`<@to and a.`cd_sales`=@sales"
                    sqlc = sqlc & " and c.`type_cust`<>'1' AND b.`cash`+b.`ebank`>0"
                Else
                    sqlc = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@form AND a.`trdate`<@to and a.`cd_sales`=@sales"
                    sqlc = sqlc & " and c.`type_cust`='1' AND b.`cash`+b.`ebank`>0"
                    If strcust <> "" Then
                        sqlc = sqlc & " AND c.`cd_cust`=@cust"
                    End If
                End If
            End If
            MyCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlc, conn)
            MyCommand.CommandTimeout = 1000
            MyCommand.Parameters.AddWithValue("@branch", strbranch)
            MyCommand.Parameters.AddWithValue("@from", vFrom)
            MyCommand.Parameters.AddWithValue("@to", vTo)
            MyCommand.Parameters.AddWithValue("@sales", strSales)
            MyCommand.Parameters.AddWithValue("@cust", strcust)
            MyCommand.Parameters.AddWithValue("@form", strForm)
            MyReader = MyCommand.ExecuteReader
            Do While MyReader.Read
                nox = IIf(IsDBNull(MyReader.GetInt32("inv_no")), "", MyReader.GetInt32("inv_no"))
                vano_faktur = strForm & "." & nox
                vadate = MyReader.GetDateTime("trdate")
                vadate1 = MyReader.GetDateTime("date_inv")
                vacash = IIf(IsDBNull(MyReader.GetDecimal("cash")), 0, MyReader.GetDecimal("cash"))
                vaebank = IIf(IsDBNull(MyReader.GetDecimal("ebank")), 0, MyReader.GetDecimal("ebank"))
                ' Unlike the fifth step, every row of the invoice is checked and there is no Exit
                ' For. One payment can therefore lower byr_ar on several rows.
                For Each vadarksales As DataRow In DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & vano_faktur.Trim & "'", "no_inv,tgl")
                    Try
                        vadate2 = vadarksales(1)
                        ' Comparing the eight-digit day strings as text gives date order, because
                        ' the format has fixed width. Only rows dated strictly after the payment
                        ' day are reduced.
                        If vadate2.ToString("yyyyMMdd") > vadate.ToString("yyyyMMdd") Then
                            ' The whole payment, cash plus e-bank, is subtracted from that row's
                            ' byr_ar. For example, a row with byr_ar 50000 and an earlier payment
                            ' of 15000 cash and 5000 e-bank ends at 30000.
                            vadarksales("byr_ar") -= vacash + vaebank
                        End If
                    Catch ex As Exception
                    End Try
                Next
            Loop
            MyReader.Close()
        Catch ex As Exception
            ' Any failure in the six steps is shown as a message box with the exception text, and
            ' the method continues to close the connection.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The connection is closed after the Try and Catch, whether or not a query failed.
        conn.Close()

    End Sub

End Class
