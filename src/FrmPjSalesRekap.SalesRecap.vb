' Builds the DtRekapTerimaUang table of DSLapPenjualan1: a recap of invoices, their lines and the
' money received against them, for one branch and the form's date range. P_invoice runs six MySQL
' queries in a fixed order on one connection. They read invoice item lines, the other line tables,
' payments of each kind, receipts inside the range and receipts before its end. The first four
' passes add rows keyed by the invoice key, or merge quantities into rows already present. The
' last two only adjust the payment and balance columns of those rows, so later passes rely on what
' earlier ones left. Form controls choose the SQL variant and how rows are matched.
Imports Infragistics.Win.UltraWinGrid
Imports System.Runtime.InteropServices
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Reporting
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmPjSalesRekap
    Inherits System.Windows.Forms.Form

    Public Sub P_invoice(ByVal strbranch As String)

        Dim Cn As New MySqlConnection
        ' The connection from F_con is opened once, inside the Try below, and shared by all six
        ' commands in turn; no second connection is made for any pass.
        Cn = F_con(Strsvr, strusr, strpass, StrdbMain)

        ' ObteNia is used only to obtain the form code for "INV"; nothing else in this method
        ' calls it.
        Dim ObteNia As New ObteNiaTra
        Dim no_faktur As String
        Dim cd_cust As String
        Dim sub_cust As String
        Dim cd_sales As String

        Dim irow1 As System.Data.DataRow
        Dim irow2 As System.Data.DataRow

        ' Both bounds are formatted as eight-digit yyyyMMdd strings. They are bound as SQL
        ' parameters in every pass. The fifth pass also compares them as strings with > and <, and
        ' for digit strings of equal length that ordering matches calendar order.
        Dim tgl_dr As String = DTPTgl1.Value.ToString("yyyyMMdd")
        Dim tgl_samp As String = DTPTgl2.Value.ToString("yyyyMMdd")
        Dim strSqlAR As String
        ' strcustCN does two jobs. It is the prefix of every recap key: the form code, a dot, then
        ' the invoice trno or inv_no. It is also @cons, which the payment statements match against
        ' trdarfa.inv_cons, so only receipt lines tagged with this form code are read.
        Dim strcustCN As String = ObteNia.F_formcode("INV")
        Dim typeinfo As String
        Dim Strslse As String = ""

        ' A blank sales combo means no salesperson filter, and the statement variants without
        ' @sales are built. Otherwise the text of the active row's second cell becomes @sales. The
        ' invoice passes compare it with trhinvfa.cd_sales, the two receipt passes with
        ' trharfa.cd_sales.
        If CboSales.Text.Trim = "" Then
        Else
            Strslse = CboSales.ActiveRow.Cells(1).Text
        End If
        Dim Strpel As String
        Strpel = ""
        ' The customer filter Strpel is set only when RbtnJenis2 is checked and CboBra1 has text.
        ' The DtBra1 row whose first column equals the trimmed combo text supplies its second
        ' column, and the first match wins. If no row matches, Strpel stays empty and no customer
        ' condition is added. The condition is appended only in the type_cust '1' variants, which
        ' run when RbtnJenis1 is not checked.
        If Not CboBra1.Text = "" And RbtnJenis2.Checked = True Then
            For Each row As DataRow In DtBra1.Rows
                If CboBra1.Text.Trim = row(0).ToString.Trim Then
                    Strpel = row(1)
                    Exit For
                End If
            Next
        End If

        ' tgl_faktur and tgl_bayar change meaning between passes. In the four invoice passes
        ' tgl_faktur is the invoice date. In the two receipt passes tgl_faktur holds the receipt
        ' date and tgl_bayar the invoice date. dt_bayar is the payment date in the third and
        ' fourth passes, and a recap row's stored date in the last two.
        Dim tgl_faktur As Date
        Dim dt_bayar As Date
        Dim tgl_bayar As Date
        Dim tgl_inp As Date

        Dim rd_stmAR As MySqlDataReader
        Dim cmd_stmAR As MySqlCommand
        Dim qty As Decimal
        Dim price As Decimal
        Dim tot_jual As Decimal
        Dim disc As Decimal
        Dim disca As Decimal
        Dim total As Decimal

        Dim notrno As Integer

        ' tagihan_sev is the header amount written as amount and balance on rows created by the
        ' second and fourth passes; the item-line passes use tagihan instead.
        Dim tagihan_sev As Decimal
        Dim nama_produk As String
        Dim person As String

        Try
            ' Opening inside the Try means a connection failure reaches the message box at the end
            ' instead of escaping to the caller, and the table has already been cleared by then.
            Cn.Open()

            strSqlAR = ""
            'sisa faktur invoice sebelumnya 
            DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Clear()

            ' strSlse, strsqlAR and strSqlAR are the same variables as Strslse and strSqlAR,
            ' because Visual Basic identifiers are not case-sensitive. An empty value selects the
            ' statements that have no a.cd_sales=@sales condition.
            If strSlse = "" Then
                ' RbtnJenis1 reports type_cust 3 from master_customer together with type_cust 2
                ' from master_supplier. The other choice reports type_cust 1 from master_branch.
                ' UNION ALL keeps rows that are identical in every selected column, so two such
                ' detail lines are both read.
                If RbtnJenis1.Checked = True Then
                    strsqlAR = "select a.`trno`,a.`type`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_customer c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) " & _
                    " UNION ALL select a.`trno`,a.`type`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_supplier c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) "

                Else
                    strsqlAR = " select a.`trno`,a.`type`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_branch c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) "
                    ' The @pel condition is appended after the single master_branch SELECT, so it
                    ' simply extends that statement's WHERE clause with the customer code.
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND a.`cd_cust`=@pel"
                    End If
                End If
            Else
                If RbtnJenis1.Checked = True Then
                    ' These are the unfiltered statements with a.cd_sales=@sales added to each
                    ' SELECT. A WHERE clause in a UNION restricts only its own SELECT, so both
                    ' halves need the condition.
                    strsqlAR = "select a.`trno`,a.`type`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_customer c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and a.`cd_sales`=@sales" & _
                    " UNION ALL select a.`trno`,a.`type`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_supplier c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and a.`cd_sales`=@sales"
                Else
                    strsqlAR = "select a.`trno`,a.`type`,a.`trdate`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_branch c where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and a.`cd_sales`=@sales"
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND a.`cd_cust`=@pel"
                    End If
                End If
            End If
            'ar awal-simpan inv sev
            cmd_stmAR = New MySqlCommand(strSqlAR, Cn)
            ' CommandTimeout is in seconds, so each of the six commands may run for up to 1000
            ' seconds before the provider stops waiting.
            cmd_stmAR.CommandTimeout = 1000
            ' All six parameters are bound for every variant, whichever of them the statement text
            ' uses. The invoice-line statements never refer to @cons, and @sales or @pel are
            ' absent from some variants.
            cmd_stmAR.Parameters.AddWithValue("@branch", strbranch)
            cmd_stmAR.Parameters.AddWithValue("@tgl_dr", tgl_dr)
            cmd_stmAR.Parameters.AddWithValue("@tgl_samp", tgl_samp)
            cmd_stmAR.Parameters.AddWithValue("@sales", Strslse)
            cmd_stmAR.Parameters.AddWithValue("@pel", Strpel)
            cmd_stmAR.Parameters.AddWithValue("@cons", strcustCN)
            ' MySql.Data allows one open reader per connection. Each pass therefore closes its
            ' reader before the next pass runs its own command on Cn.
            rd_stmAR = cmd_stmAR.ExecuteReader
            Dim str_type_sales As String
            Dim str_code_sales As String
            ' sta_inp records whether an existing recap row absorbed the current record. It is
            ' reset for each record, and False leads to a new row being added.
            Dim sta_inp As Boolean
            ' dr receives the recap rows already keyed to the current invoice and is refilled for
            ' every record read, in every pass.
            Dim dr As System.Data.DataRow()

            ' First pass: each record is one trdinvfa detail line of an invoice dated within the
            ' range. When StrProgramProduk is "indosat" or "axis", the invoice's first line
            ' creates its recap row carrying the invoice total. Its later lines only add their
            ' quantity to a product column of that row, which gives one row per invoice.
            While rd_stmAR.Read
                notrno = IIf(IsDBNull(rd_stmAR.GetInt32("trno")), "", rd_stmAR.GetInt32("trno"))
                ' Key example: for trno 57 the key is strcustCN followed by ".57". Every later
                ' pass builds the same text from trno or inv_no to find the rows created here.
                no_faktur = strcustCN & "." & notrno
                ' GetDateTime reads trdate directly; a NULL there throws, and the outer Catch then
                ' ends the whole report with a message.
                tgl_faktur = rd_stmAR.GetDateTime("trdate")
                ' Text columns read through Item turn NULL into an empty string before they are
                ' stored in the row.
                typeinfo = IIf(IsDBNull(rd_stmAR.Item("type")), "", rd_stmAR.Item("type"))
                ' cd_sales holds the header's no_faktur column and is written to the row at index
                ' 8. The salesperson code itself travels in str_code_sales.
                cd_sales = IIf(IsDBNull(rd_stmAR.Item("no_faktur")), "", rd_stmAR.Item("no_faktur"))
                cd_cust = IIf(IsDBNull(rd_stmAR.Item("cd_cust")), "", rd_stmAR.Item("cd_cust"))
                sub_cust = IIf(IsDBNull(rd_stmAR.Item("name")), "", rd_stmAR.Item("name"))
                str_type_sales = IIf(IsDBNull(rd_stmAR.Item("type_sales")), "", rd_stmAR.Item("type_sales"))
                str_code_sales = IIf(IsDBNull(rd_stmAR.Item("cd_sales")), "", rd_stmAR.Item("cd_sales"))
                nama_produk = IIf(IsDBNull(rd_stmAR.Item("product")), "", rd_stmAR.Item("product"))
                qty = IIf(IsDBNull(rd_stmAR.GetDecimal("qty")), 0, rd_stmAR.GetDecimal("qty"))
                disc = IIf(IsDBNull(rd_stmAR.GetDecimal("disc")), 0, rd_stmAR.GetDecimal("disc"))
                disca = IIf(IsDBNull(rd_stmAR.GetDecimal("disca")), 0, rd_stmAR.GetDecimal("disca"))
                price = IIf(IsDBNull(rd_stmAR.GetDecimal("price")), 0, rd_stmAR.GetDecimal("price"))
                ' total is the header's tagihan, repeated on every detail line of the invoice.
                ' Only the row made from the invoice's first line stores it.
                total = IIf(IsDBNull(rd_stmAR.GetDecimal("tagihan")), 0, rd_stmAR.GetDecimal("tagihan"))
                tagihan_sev = IIf(IsDBNull(rd_stmAR.GetDecimal("tagihan_sev")), 0, rd_stmAR.GetDecimal("tagihan_sev"))

                If typeinfo = "014" Then
                    If qty <> 0 And price <> 0 Then
                        tot_jual = (qty * price) - disca
                    ElseIf price <> 0 Then
                        tot_jual = price - disca
                    End If
                Else
                    tot_jual = (qty * price) - disca
                End If
                If disc > 0 Then
                    tot_jual = tot_jual - ((disc / 100) * tot_jual)
                End If

                'item product 
                sta_inp = False
                ' The filter picks rows whose no_inv equals this key. Sorting by no_inv then tgl
                ' puts the invoice's rows in date order, so a loop that stops at its first usable
                ' match works on the earliest-dated row.
                dr = DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & no_faktur.Trim() & "'", "no_inv,tgl")
                ' When a row for this invoice exists, the line's quantity is added to a product
                ' column of the first such row and the loop ends. An exception inside the Try is
                ' caught and ignored; the loop then tries the next matching row with sta_inp still
                ' False.
                For i = 0 To dr.Length - 1
                    irow1 = dr(i)
                    Try
                        ' The program setting, trimmed and lower-cased, picks the product column
                        ' set. For any value other than "indosat" or "axis" nothing is added and
                        ' sta_inp stays False, so every such line gets a recap row of its own
                        ' below.
                        Select Case NorneMexMod.StrProgramProduk.Trim().ToLower
                            Case "indosat"
                                ' Product names are compared in lower case and most map to the
                                ' column of the same name. "lt" goes to ilt, "sevm5" to sevm3 and
                                ' "sevi5" to sevi3.
                                Select Case nama_produk.ToLower
                                    Case "i10"
                                        irow1.Item("i10") += qty
                                    Case "i100"
                                        irow1.Item("i100") += qty
                                    Case "i15"
                                        irow1.Item("i15") += qty
                                    Case "i25"
                                        irow1.Item("i25") += qty
                                    Case "i5"
                                        irow1.Item("i5") += qty
                                    Case "i50"
                                        irow1.Item("i50") += qty
                                    Case "lt"
                                        irow1.Item("ilt") += qty
                                    Case "m10"
                                        irow1.Item("m10") += qty
                                    Case "m100"
                                        irow1.Item("m100") += qty
                                    Case "m25"
                                        irow1.Item("m25") += qty
                                    Case "m50"
                                        irow1.Item("m50") += qty
                                    Case "sevm"
                                        irow1.Item("sevm") += qty
                                    Case "sevm5"
                                        irow1.Item("sevm3") += qty
                                    Case "sevi"
                                        irow1.Item("sevi") += qty
                                    Case "sevi5"
                                        irow1.Item("sevi3") += qty
                                    Case "so10"
                                        irow1.Item("so10") += qty
                                    Case "so100"
                                        irow1.Item("so100") += qty
                                    Case "so20"
                                        irow1.Item("so20") += qty
                                    Case "so50"
                                        irow1.Item("so50") += qty
                                    Case "spi"
                                        irow1.Item("spi") += qty
                                    Case "spi5"
                                        irow1.Item("spi5") += qty
                                    Case "spi3"
                                        irow1.Item("spi3") += qty
                                    Case "spi2"
                                        irow1.Item("spi2") += qty
                                    Case "spm"
                                        irow1.Item("spm") += qty
                                    Case "spm5"
                                        irow1.Item("spm5") += qty
                                    Case "spm3"
                                        irow1.Item("spm3") += qty
                                    Case "spm2"
                                        irow1.Item("spm2") += qty
                                    Case "spm50"
                                        irow1.Item("spm50") += qty
                                    Case "spms"
                                        irow1.Item("spms") += qty
                                    Case "spso"
                                        irow1.Item("spso") += qty
                                    Case "spso5"
                                        irow1.Item("spso5") += qty
                                    Case "sv10"
                                        irow1.Item("sv10") += qty
                                    Case "sv100"
                                        irow1.Item("sv100") += qty
                                    Case "sv25"
                                        irow1.Item("sv25") += qty
                                    Case "sv5"
                                        irow1.Item("sv5") += qty
                                    Case "sv50"
                                        irow1.Item("sv50") += qty
                                    Case "spds2"
                                        irow1.Item("spds2") += qty
                                    Case "spds3"
                                        irow1.Item("spds3") += qty
                                    Case "spds5"
                                        irow1.Item("spds5") += qty
                                    Case "im50"
                                        irow1.Item("im50") += qty
                                    Case "im100"
                                        irow1.Item("im100") += qty
                                    Case "im150"
                                        irow1.Item("im150") += qty
                                    Case "spa15"
                                        irow1.Item("spa15") += qty
                                    Case "spb10"
                                        irow1.Item("spb10") += qty
                                    Case "spb15"
                                        irow1.Item("spb15") += qty
                                    Case "spb20"
                                        irow1.Item("spb20") += qty
                                    Case "spb5"
                                        irow1.Item("spb5") += qty
                                    Case "iin25"
                                        irow1.Item("iin25") += qty
                                    Case "spa24"
                                        irow1.Item("spa24") += qty
                                    Case "spbb5"
                                        irow1.Item("spbb5") += qty
                                End Select
                                ' sta_inp is set even when the product name matched no case. An
                                ' unknown product on an invoice that already has a row is
                                ' therefore dropped, not given a second row.
                                sta_inp = True
                                Exit For
                            Case "axis"
                                ' Axis names reuse the indosat columns: x5, x10 and x50 go to sv5,
                                ' sv10 and sv50, x20 to sv25, spxr2 to spm3, spxr3 to spi3, spxe6
                                ' to spi5, spg5 to spm5 and spg10 to spm.
                                Select Case nama_produk.ToLower
                                    Case "x5"
                                        irow1.Item("sv5") += qty
                                    Case "x10"
                                        irow1.Item("sv10") += qty
                                    Case "x20"
                                        irow1.Item("sv25") += qty
                                    Case "x50"
                                        irow1.Item("sv50") += qty
                                    Case "spxr2"
                                        irow1.Item("spm3") += qty
                                    Case "spxr3"
                                        irow1.Item("spi3") += qty
                                    Case "spxe6"
                                        irow1.Item("spi5") += qty
                                    Case "spg5"
                                        irow1.Item("spm5") += qty
                                    Case "spg10"
                                        irow1.Item("spm") += qty
                                End Select
                                sta_inp = True
                                Exit For
                        End Select
                    Catch ex As Exception
                    End Try
                Next
                ' No existing row took this record, so a new recap row is built for the invoice.
                ' The sales-code lookup below therefore runs only for records that start a row.
                If sta_inp = False Then
                    person = ""
                    ' type_sales chooses the lookup table. Types 1, 2 and 3 use DtBra1, DtSup and
                    ' Dtloc, matched on the first column, and give the second column. Type 4 uses
                    ' DtSales, matched on the second column, and gives the first column plus the
                    ' third as person. With no match or another type, the raw code stays and
                    ' person is empty.
                    Select Case str_type_sales
                        Case "1"
                            For Each irow As DataRow In DtBra1.Rows
                                If irow(0).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(1)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For Each irow As DataRow In DtSup.Rows
                                If irow(0).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For Each irow As DataRow In Dtloc.Rows
                                If irow(0).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(1)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            For Each irow As DataRow In DtSales.Rows
                                If irow(1).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(0)
                                    person = irow(2)
                                    Exit For
                                End If
                            Next
                    End Select

                    ' The first eleven columns are filled by position: company, date, branch text,
                    ' sales, person, customer code, customer name, the key, no_faktur, invoice
                    ' date and amount. In this pass both date columns get the invoice date. The
                    ' amount (tagihan) also seeds byr_ar, the balance that the receipt passes
                    ' later adjust.
                    irow1 = DSLapPenjualan1.Tables("DtRekapTerimaUang").NewRow
                    irow1.Item(0) = strcompany
                    irow1.Item(1) = tgl_faktur
                    irow1.Item(2) = CboBra.Text
                    irow1.Item(3) = str_code_sales
                    irow1.Item(4) = person
                    irow1.Item(5) = cd_cust
                    irow1.Item(6) = sub_cust
                    irow1.Item(7) = no_faktur
                    irow1.Item(8) = cd_sales
                    irow1.Item(9) = tgl_faktur
                    irow1.Item(10) = total
                    irow1.Item("byr_ar") = total
                    ' The new row's quantity goes to the same column the merge step above would
                    ' use, but it is assigned rather than added. No other product column is
                    ' written here.
                    Select Case NorneMexMod.StrProgramProduk.Trim().ToLower
                        Case "indosat"
                            Select Case nama_produk.ToLower
                                Case "i10"
                                    irow1.Item("i10") = qty
                                Case "i100"
                                    irow1.Item("i100") = qty
                                Case "i15"
                                    irow1.Item("i15") = qty
                                Case "i25"
                                    irow1.Item("i25") = qty
                                Case "i5"
                                    irow1.Item("i5") = qty
                                Case "i50"
                                    irow1.Item("i50") = qty
                                Case "lt"
                                    irow1.Item("ilt") = qty
                                Case "m10"
                                    irow1.Item("m10") = qty
                                Case "m100"
                                    irow1.Item("m100") = qty
                                Case "m25"
                                    irow1.Item("m25") = qty
                                Case "m50"
                                    irow1.Item("m50") = qty
                                Case "sevm"
                                    irow1.Item("sevm") = qty
                                Case "sevm5"
                                    irow1.Item("sevm3") = qty
                                Case "sevi"
                                    irow1.Item("sevi") = qty
                                Case "sevi5"
                                    irow1.Item("sevi3") = qty
                                Case "so10"
                                    irow1.Item("so10") = qty
                                Case "so100"
                                    irow1.Item("so100") = qty
                                Case "so20"
                                    irow1.Item("so20") = qty
                                Case "so50"
                                    irow1.Item("so50") = qty
                                Case "spi"
                                    irow1.Item("spi") = qty
                                Case "spi5"
                                    irow1.Item("spi5") = qty
                                Case "spi3"
                                    irow1.Item("spi3") = qty
                                Case "spi2"
                                    irow1.Item("spi2") = qty
                                Case "spm"
                                    irow1.Item("spm") = qty
                                Case "spm5"
                                    irow1.Item("spm5") = qty
                                Case "spm2"
                                    irow1.Item("spm2") = qty
                                Case "spm3"
                                    irow1.Item("spm3") = qty
                                Case "spm50"
                                    irow1.Item("spm50") = qty
                                Case "spms"
                                    irow1.Item("spms") = qty
                                Case "spso"
                                    irow1.Item("spso") = qty
                                Case "spso5"
                                    irow1.Item("spso5") = qty
                                Case "sv10"
                                    irow1.Item("sv10") = qty
                                Case "sv100"
                                    irow1.Item("sv100") = qty
                                Case "sv25"
                                    irow1.Item("sv25") = qty
                                Case "sv5"
                                    irow1.Item("sv5") = qty
                                Case "sv50"
                                    irow1.Item("sv50") = qty
                                Case "spds2"
                                    irow1.Item("spds2") = qty
                                Case "spds3"
                                    irow1.Item("spds3") = qty
                                Case "spds5"
                                    irow1.Item("spds5") = qty
                                Case "im50"
                                    irow1.Item("im50") = qty
                                Case "im100"
                                    irow1.Item("im100") = qty
                                Case "im150"
                                    irow1.Item("im150") = qty
                                Case "spa15"
                                    irow1.Item("spa15") = qty
                                Case "spb10"
                                    irow1.Item("spb10") = qty
                                Case "spb15"
                                    irow1.Item("spb15") = qty
                                Case "spb20"
                                    irow1.Item("spb20") = qty
                                Case "spb5"
                                    irow1.Item("spb5") = qty
                                Case "iin25"
                                    irow1.Item("iin25") = qty
                                Case "spa24"
                                    irow1.Item("spa24") = qty
                                Case "spbb5"
                                    irow1.Item("spbb5") = qty
                            End Select
                        Case "axis"
                            Select Case nama_produk.ToLower
                                Case "x5"
                                    irow1.Item("sv5") = qty
                                Case "x10"
                                    irow1.Item("sv10") = qty
                                Case "x20"
                                    irow1.Item("sv25") = qty
                                Case "x50"
                                    irow1.Item("sv50") = qty
                                Case "spxr2"
                                    irow1.Item("spm3") = qty
                                Case "spxr3"
                                    irow1.Item("spi3") = qty
                                Case "spxe6"
                                    irow1.Item("spi5") = qty
                                Case "spg5"
                                    irow1.Item("spm5") = qty
                                Case "spg10"
                                    irow1.Item("spm") = qty
                                Case Else
                            End Select
                    End Select
                    ' Once added, the row is found by the Select of the next record, which is how
                    ' the invoice's following lines merge into it.
                    DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Add(irow1)
                End If
            End While
            rd_stmAR.Close()


            ' Second pass: lines of trdinvfb, taken as stored, and of trdinvfc, for invoices dated
            ' in the range. For trdinvfc, qty*price-disca is returned as both qty and bayar. An
            ' invoice is read from one table only when it has no lines in the other, so invoices
            ' with lines in both are skipped. Example: qty 2, price 5000, disca 500 gives 9500 in
            ' both columns.
            If strSlse = "" Then
                If RbtnJenis1.Checked = True Then
                    strsqlAR = "select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_customer c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) " & _
                " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_supplier c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) " & _
                " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_customer c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) " & _
                " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_supplier c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) "
                Else
                    strsqlAR = " select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_branch c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) "

                    ' The @pel condition is appended twice, each time right after the SELECT it
                    ' restricts. The first lands before the UNION ALL and filters the trdinvfb
                    ' part; the second ends the string and filters the trdinvfc part.
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND a.`cd_cust`=@pel"
                    End If
                    strSqlAR = strSqlAR & " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_branch c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) "

                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND a.`cd_cust`=@pel"
                    End If
                End If
            Else
                If RbtnJenis1.Checked = True Then
                    ' With a salesperson chosen, each of the four SELECTs carries
                    ' a.cd_sales=@sales. The @pel filter is not used in this RbtnJenis1 variant.
                    strsqlAR = "select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_customer c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp)  and a.`cd_sales`=@sales" & _
                    " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_supplier c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp)  and a.`cd_sales`=@sales" & _
                    " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_customer c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp)  and a.`cd_sales`=@sales" & _
                    " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_supplier c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp)  and a.`cd_sales`=@sales"

                Else
                    strsqlAR = " select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_branch c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp)  and a.`cd_sales`=@sales"
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND a.`cd_cust`=@pel"
                    End If
                    ' As in the unfiltered case, the trdinvfc SELECT is joined after the optional
                    ' @pel condition of the trdinvfb SELECT, and the second @pel append filters
                    ' the trdinvfc part.
                    strSqlAR = strSqlAR & " union all select a.`trno`,a.`trdate`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_branch c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`trno`=b.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp)  and a.`cd_sales`=@sales"

                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND a.`cd_cust`=@pel"
                    End If
                End If
            End If

            'ar awal-simpan inv sev
            cmd_stmAR = New MySqlCommand(strSqlAR, Cn)
            cmd_stmAR.CommandTimeout = 1000
            cmd_stmAR.Parameters.AddWithValue("@branch", strbranch)
            cmd_stmAR.Parameters.AddWithValue("@tgl_dr", tgl_dr)
            cmd_stmAR.Parameters.AddWithValue("@tgl_samp", tgl_samp)
            cmd_stmAR.Parameters.AddWithValue("@sales", Strslse)
            cmd_stmAR.Parameters.AddWithValue("@pel", Strpel)
            cmd_stmAR.Parameters.AddWithValue("@cons", strcustCN)
            rd_stmAR = cmd_stmAR.ExecuteReader
            ' Each record is one trdinvfb or trdinvfc line. Its quantity is summed into
            ' sevdeposit, and a row created here carries tagihan_sev, not tagihan, as its amount
            ' and balance.
            While rd_stmAR.Read

                notrno = IIf(IsDBNull(rd_stmAR.GetInt32("trno")), "", rd_stmAR.GetInt32("trno"))
                no_faktur = strcustCN & "." & notrno
                tgl_faktur = rd_stmAR.GetDateTime("trdate")
                cd_sales = IIf(IsDBNull(rd_stmAR.Item("no_faktur")), "", rd_stmAR.Item("no_faktur"))
                cd_cust = IIf(IsDBNull(rd_stmAR.Item("cd_cust")), "", rd_stmAR.Item("cd_cust"))
                sub_cust = IIf(IsDBNull(rd_stmAR.Item("name")), "", rd_stmAR.Item("name"))
                str_type_sales = IIf(IsDBNull(rd_stmAR.Item("type_sales")), "", rd_stmAR.Item("type_sales"))
                str_code_sales = IIf(IsDBNull(rd_stmAR.Item("cd_sales")), "", rd_stmAR.Item("cd_sales"))
                nama_produk = IIf(IsDBNull(rd_stmAR.Item("from_MSISDN")), "", rd_stmAR.Item("from_MSISDN"))
                qty = IIf(IsDBNull(rd_stmAR.GetDecimal("qty")), 0, rd_stmAR.GetDecimal("qty"))
                disc = IIf(IsDBNull(rd_stmAR.GetDecimal("disc")), 0, rd_stmAR.GetDecimal("disc"))
                tot_jual = IIf(IsDBNull(rd_stmAR.GetDecimal("bayar")), 0, rd_stmAR.GetDecimal("bayar"))
                ' For a trdinvfc line, the qty read above already holds the computed amount, so
                ' sevdeposit receives that value rather than a piece count.
                tagihan_sev = IIf(IsDBNull(rd_stmAR.GetDecimal("tagihan_sev")), 0, rd_stmAR.GetDecimal("tagihan_sev"))
                If disc > 0 Then
                    tot_jual = tot_jual - ((disc / 100) * tot_jual)
                End If
                'item product 
                sta_inp = False
                dr = DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & no_faktur.Trim() & "'", "no_inv,tgl")
                ' Unlike the first pass, this loop does not stop at a match. The quantity is added
                ' to sevdeposit on every row already keyed to the invoice, and one successful
                ' addition is enough to suppress a new row.
                For Each irow2 In dr
                    Try
                        irow2.Item("sevdeposit") += qty
                        sta_inp = True
                    Catch ex As Exception

                    End Try
                Next
                If sta_inp = False Then
                    person = ""
                    ' Sales-code resolution follows the same four-way rule as the first pass. It
                    ' runs only when the record is about to start a row.
                    Select Case str_type_sales
                        Case "1"
                            For Each irow As DataRow In DtBra1.Rows
                                If irow(0).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(1)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For Each irow As DataRow In DtSup.Rows
                                If irow(0).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For Each irow As DataRow In Dtloc.Rows
                                If irow(0).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(1)
                                    Exit For
                                End If
                            Next
                        Case "4"
                            For Each irow As DataRow In DtSales.Rows
                                If irow(1).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(0)
                                    person = irow(2)
                                    Exit For
                                End If
                            Next
                    End Select

                    ' A row from this pass sets no product column. Its amount and byr_ar are
                    ' tagihan_sev, and its sevdeposit starts at the line's qty.
                    irow1 = DSLapPenjualan1.Tables("DtRekapTerimaUang").NewRow
                    irow1.Item(0) = strcompany
                    irow1.Item(1) = tgl_faktur
                    irow1.Item(2) = CboBra.Text
                    irow1.Item(3) = str_code_sales
                    irow1.Item(4) = person
                    irow1.Item(5) = cd_cust
                    irow1.Item(6) = sub_cust
                    irow1.Item(7) = no_faktur
                    irow1.Item(8) = cd_sales
                    irow1.Item(9) = tgl_faktur
                    irow1.Item(10) = tagihan_sev
                    irow1.Item("byr_ar") = tagihan_sev
                    irow1.Item("sevdeposit") = qty
                    DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Add(irow1)
                End If
            End While
            rd_stmAR.Close()

            'terima piutang
            If strSlse = "" Then
                ' Third pass: item lines of invoices that received money within the range. They
                ' are found through trdarfa lines (inv_no equal to the invoice trno, inv_cons
                ' equal to @cons, cash plus ebank above zero) and their trharfa header, whose
                ' trdate becomes dt_bayar. The invoice date is not limited, so older invoices paid
                ' in the range appear here.
                If RbtnJenis1.Checked = True Then
                    ' These statements use UNION, not UNION ALL. Result rows identical in every
                    ' selected column come back once, for example the same product, quantity,
                    ' price and disca under the same receipt and invoice. The single-SELECT
                    ' master_branch variant does no such merging.
                    strsqlAR = "select d.`date_edit`,a.type,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_customer c,`trharfa` d,`trdarfa` e where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch  AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0" & _
                " UNION select d.`date_edit`,a.type,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_supplier c,`trharfa` d,`trdarfa` e where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch  AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0"
                Else
                    strsqlAR = " select d.`date_edit`,a.type,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_branch c,`trharfa` d,`trdarfa` e where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch  AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0"
                    ' For the branch-customer variant, the customer condition again extends the
                    ' only SELECT in the statement.
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND a.`cd_cust`=@pel"
                    End If

                End If
            Else
                If RbtnJenis1.Checked = True Then
                    ' The salesperson variants add a.cd_sales=@sales to every SELECT. The payment
                    ' date range still applies to d.trdate, the receipt header date.
                    strsqlAR = "select d.`date_edit`,a.type,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_customer c,`trharfa` d,`trdarfa` e where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0" & _
                    " UNION select d.`date_edit`,a.type,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_supplier c,`trharfa` d,`trdarfa` e where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0"
                Else
                    strsqlAR = " select d.`date_edit`,a.type,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`tagihan`,a.`disc`,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`product`,b.`qty`,b.`price`,b.`disca` from trhinvfa a,trdinvfa b, master_branch c,`trharfa` d,`trdarfa` e where  a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`branch`=@branch and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0"
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND a.`cd_cust`=@pel"
                    End If

                End If
            End If
            cmd_stmAR = New MySqlCommand(strSqlAR, Cn)
            cmd_stmAR.CommandTimeout = 1000
            cmd_stmAR.Parameters.AddWithValue("@branch", strbranch)
            cmd_stmAR.Parameters.AddWithValue("@tgl_dr", tgl_dr)
            cmd_stmAR.Parameters.AddWithValue("@tgl_samp", tgl_samp)
            cmd_stmAR.Parameters.AddWithValue("@sales", Strslse)
            cmd_stmAR.Parameters.AddWithValue("@pel", Strpel)
            cmd_stmAR.Parameters.AddWithValue("@cons", strcustCN)
            rd_stmAR = cmd_stmAR.ExecuteReader
            ' Each record pairs one invoice item line with one qualifying receipt line. An item
            ' line can thus be read once per receipt that paid the invoice.
            While rd_stmAR.Read

                notrno = IIf(IsDBNull(rd_stmAR.GetInt32("trno")), "", rd_stmAR.GetInt32("trno"))
                no_faktur = strcustCN & "." & notrno
                tgl_faktur = rd_stmAR.GetDateTime("trdate")
                ' dt_bayar is the receipt header's date. It decides which existing row counts as a
                ' match and becomes the date of any row created here.
                dt_bayar = rd_stmAR.GetDateTime("dt_bayar")
                typeinfo = IIf(IsDBNull(rd_stmAR.Item("type")), "", rd_stmAR.Item("type"))
                cd_sales = IIf(IsDBNull(rd_stmAR.Item("no_faktur")), "", rd_stmAR.Item("no_faktur"))
                cd_cust = IIf(IsDBNull(rd_stmAR.Item("cd_cust")), "", rd_stmAR.Item("cd_cust"))
                sub_cust = IIf(IsDBNull(rd_stmAR.Item("name")), "", rd_stmAR.Item("name"))
                str_type_sales = IIf(IsDBNull(rd_stmAR.Item("type_sales")), "", rd_stmAR.Item("type_sales"))
                str_code_sales = IIf(IsDBNull(rd_stmAR.Item("cd_sales")), "", rd_stmAR.Item("cd_sales"))
                nama_produk = IIf(IsDBNull(rd_stmAR.Item("product")), "", rd_stmAR.Item("product"))
                qty = IIf(IsDBNull(rd_stmAR.GetDecimal("qty")), 0, rd_stmAR.GetDecimal("qty"))
                disc = IIf(IsDBNull(rd_stmAR.GetDecimal("disc")), 0, rd_stmAR.GetDecimal("disc"))
                disca = IIf(IsDBNull(rd_stmAR.GetDecimal("disca")), 0, rd_stmAR.GetDecimal("disca"))
                price = IIf(IsDBNull(rd_stmAR.GetDecimal("price")), 0, rd_stmAR.GetDecimal("price"))
                total = IIf(IsDBNull(rd_stmAR.GetDecimal("tagihan")), 0, rd_stmAR.GetDecimal("tagihan"))

                If typeinfo = "014" Then
                    If qty <> 0 And price <> 0 Then
                        tot_jual = (qty * price) - disca
                    ElseIf price <> 0 Then
                        tot_jual = price - disca
                    End If
                Else
                    tot_jual = (qty * price) - disca
                End If

                If disc > 0 Then
                    tot_jual = tot_jual - ((disc / 100) * tot_jual)
                End If

                'item product 
                sta_inp = False
                dr = DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & no_faktur.Trim() & "'", "no_inv,tgl")
                ' With RbtnL2 checked, any existing row for the invoice suppresses a new one, so
                ' the invoice keeps a single row. Otherwise only a row whose stored day equals the
                ' payment day does, giving one row per invoice per payment day. An exception while
                ' reading a row is ignored and the next row is tried.
                For Each irow2 In dr

                    Try
                        tgl_inp = irow2.Item(1)
                        If RbtnL2.Checked = True Then
                            sta_inp = True
                            Exit For
                        End If
                        ' Both sides are reduced to yyyyMMdd, so the time of day never affects the
                        ' match.
                        If tgl_inp.ToString("yyyyMMdd") = dt_bayar.ToString("yyyyMMdd") Then
                            sta_inp = True
                            Exit For
                        End If
                    Catch ex As Exception
                    End Try
                Next

                If sta_inp = False Then

                    person = ""
                    Select Case str_type_sales
                        Case "1"
                            For Each irow As DataRow In DtBra1.Rows
                                If irow(0).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(1)
                                    Exit For
                                End If
                            Next

                        Case "2"
                            For Each irow As DataRow In DtSup.Rows
                                If irow(0).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(1)
                                    Exit For
                                End If
                            Next

                        Case "3"
                            For Each irow As DataRow In Dtloc.Rows
                                If irow(0).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(1)
                                    Exit For
                                End If
                            Next

                        Case "4"
                            For Each irow As DataRow In DtSales.Rows
                                If irow(1).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(0)
                                    person = irow(2)
                                    Exit For
                                End If
                            Next
                    End Select

                    ' A row created here is dated by the payment (column 1 gets dt_bayar), with
                    ' the invoice date at index 9 and tagihan as amount and balance. Later lines
                    ' of the same invoice and payment day find this row and add nothing, so only
                    ' the first line's quantity is recorded on it.
                    irow1 = DSLapPenjualan1.Tables("DtRekapTerimaUang").NewRow
                    irow1.Item(0) = strcompany
                    irow1.Item(1) = dt_bayar
                    irow1.Item(2) = CboBra.Text
                    irow1.Item(3) = str_code_sales
                    irow1.Item(4) = person
                    irow1.Item(5) = cd_cust
                    irow1.Item(6) = sub_cust
                    irow1.Item(7) = no_faktur
                    irow1.Item(8) = cd_sales
                    irow1.Item(9) = tgl_faktur
                    irow1.Item(10) = total
                    irow1.Item("byr_ar") = total
                    Select Case NorneMexMod.StrProgramProduk.Trim().ToLower
                        Case "indosat"
                            Select Case nama_produk.ToLower
                                Case "i10"
                                    irow1.Item("i10") = qty
                                Case "i100"
                                    irow1.Item("i100") = qty
                                Case "i15"
                                    irow1.Item("i15") = qty
                                Case "i25"
                                    irow1.Item("i25") = qty
                                Case "i5"
                                    irow1.Item("i5") = qty
                                Case "i50"
                                    irow1.Item("i50") = qty
                                Case "lt"
                                    irow1.Item("ilt") = qty
                                Case "m10"
                                    irow1.Item("m10") = qty
                                Case "m100"
                                    irow1.Item("m100") = qty
                                Case "m25"
                                    irow1.Item("m25") = qty
                                Case "m50"
                                    irow1.Item("m50") = qty
                                Case "sevm"
                                    irow1.Item("sevm") = qty
                                Case "sevm5"
                                    irow1.Item("sevm3") = qty
                                Case "sevi"
                                    irow1.Item("sevi") = qty
                                Case "sevi5"
                                    irow1.Item("sevi3") = qty
                                Case "so10"
                                    irow1.Item("so10") = qty
                                Case "so100"
                                    irow1.Item("so100") = qty
                                Case "so20"
                                    irow1.Item("so20") = qty
                                Case "so50"
                                    irow1.Item("so50") = qty
                                Case "spi"
                                    irow1.Item("spi") = qty
                                Case "spi5"
                                    irow1.Item("spi5") = qty
                                Case "spi3"
                                    irow1.Item("spi3") = qty
                                Case "spi2"
                                    irow1.Item("spi2") = qty
                                Case "spm"
                                    irow1.Item("spm") = qty
                                Case "spm5"
                                    irow1.Item("spm5") = qty
                                Case "spm2"
                                    irow1.Item("spm2") = qty
                                Case "spm3"
                                    irow1.Item("spm3") = qty
                                Case "spm50"
                                    irow1.Item("spm50") = qty
                                Case "spms"
                                    irow1.Item("spms") = qty
                                Case "spso"
                                    irow1.Item("spso") = qty
                                Case "spso5"
                                    irow1.Item("spso5") = qty
                                Case "sv10"
                                    irow1.Item("sv10") = qty
                                Case "sv100"
                                    irow1.Item("sv100") = qty
                                Case "sv25"
                                    irow1.Item("sv25") = qty
                                Case "sv5"
                                    irow1.Item("sv5") = qty
                                Case "sv50"
                                    irow1.Item("sv50") = qty
                                Case "spds2"
                                    irow1.Item("spds2") = qty
                                Case "spds3"
                                    irow1.Item("spds3") = qty
                                Case "spds5"
                                    irow1.Item("spds5") = qty
                                Case "im50"
                                    irow1.Item("im50") = qty
                                Case "im100"
                                    irow1.Item("im100") = qty
                                Case "im150"
                                    irow1.Item("im150") = qty
                                Case "spa15"
                                    irow1.Item("spa15") = qty
                                Case "spb10"
                                    irow1.Item("spb10") = qty
                                Case "spb15"
                                    irow1.Item("spb15") = qty
                                Case "spb20"
                                    irow1.Item("spb20") = qty
                                Case "spb5"
                                    irow1.Item("spb5") = qty
                                Case "iin25"
                                    irow1.Item("iin25") = qty
                                Case "spa24"
                                    irow1.Item("spa24") = qty
                                Case "spbb5"
                                    irow1.Item("spbb5") = qty
                            End Select
                        Case "axis"
                            Select Case nama_produk.ToLower
                                Case "x5"
                                    irow1.Item("sv5") = qty
                                Case "x10"
                                    irow1.Item("sv10") = qty
                                Case "x20"
                                    irow1.Item("sv25") = qty
                                Case "x50"
                                    irow1.Item("sv50") = qty
                                Case "spxr2"
                                    irow1.Item("spm3") = qty
                                Case "spxr3"
                                    irow1.Item("spi3") = qty
                                Case "spxe6"
                                    irow1.Item("spi5") = qty
                                Case "spg5"
                                    irow1.Item("spm5") = qty
                                Case "spg10"
                                    irow1.Item("spm") = qty
                                Case Else
                            End Select
                    End Select
                    DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Add(irow1)
                End If

            End While

            rd_stmAR.Close()

            'terima piutang dengan materai
            If strSlse = "" Then
                ' Fourth pass: the trdinvfb and trdinvfc lines of invoices paid within the range.
                ' It uses the same receipt join as the third pass and the same one-table-only
                ' exclusion as the second. Rows created here are dated by the payment and carry
                ' tagihan_sev plus the line's quantity in sevdeposit.
                If RbtnJenis1.Checked = True Then
                    strsqlAR = "select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_customer c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch)  AND a.`branch`=@branch  AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0 " & _
                    " union select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_supplier c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch)  AND a.`branch`=@branch  AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0" & _
                    " union select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_customer c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0 " & _
                    " union select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_supplier c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0"
                Else
                    strsqlAR = " select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_branch c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code`  AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0"
                    ' As in the second pass, the customer condition is appended once after the
                    ' trdinvfb SELECT and once after the trdinvfc SELECT that follows it.
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND a.`cd_cust`=@pel"
                    End If

                    strSqlAR = strSqlAR & " union select d.`date_edit`,a.`trno`,a.`trdate`,d.`trdate` as `dt_bayar`,a.`tagihan_sev`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_branch c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch  AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0"
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND a.`cd_cust`=@pel"
                    End If

                End If
            Else
                If RbtnJenis1.Checked = True Then
                    ' The salesperson variants list tagihan_sev before dt_bayar, unlike the
                    ' unfiltered ones. The reader fetches columns by name, so that is harmless
                    ' here. Within one statement, however, all SELECTs must keep the same order,
                    ' because UNION matches columns by position.
                    strsqlAR = "select d.`date_edit`,a.`trno`,a.`trdate`,a.`tagihan_sev`,d.`trdate` as `dt_bayar`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_customer c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0" & _
                    " union select d.`date_edit`,a.`trno`,a.`trdate`,a.`tagihan_sev`,d.`trdate` as `dt_bayar`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_supplier c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0" & _
                    " union select d.`date_edit`,a.`trno`,a.`trdate`,a.`tagihan_sev`,d.`trdate` as `dt_bayar`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_customer c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='3' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0" & _
                    " union select d.`date_edit`,a.`trno`,a.`trdate`,a.`tagihan_sev`,d.`trdate` as `dt_bayar`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_supplier c,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='2' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0"
                Else
                    strsqlAR = " select d.`date_edit`,a.`trno`,a.`trdate`,a.`tagihan_sev`,d.`trdate` as `dt_bayar`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,b.`qty`,b.`bayar` from trhinvfa a,trdinvfb b, master_branch c  ,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfc` aa where aa.`branch`=@branch) AND a.`branch`=@branch and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0"
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND a.`cd_cust`=@pel"
                    End If
                    strSqlAR = strSqlAR & " union select d.`date_edit`,a.`trno`,a.`trdate`,a.`tagihan_sev`,d.`trdate` as `dt_bayar`,a.`disc` ,a.`cd_cust`,c.`name`,a.`type_sales`,a.`cd_sales`,a.`no_faktur`,b.`from_MSISDN`,((b.`qty`*b.`price`)-b.`disca`) as `qty`,((b.`qty`*b.`price`)-b.`disca`) as `bayar` from trhinvfa a,trdinvfc b, master_branch c  ,`trharfa` d,`trdarfa` e where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`branch`=d.`branch` AND d.`branch`=e.`branch` AND a.`trno`=b.`trno` AND d.`trno`=e.`trno` AND e.`inv_no`=a.`trno` AND a.`type_cust`='1' AND a.`cd_cust`=c.`code` AND a.`trno` NOT IN (select aa.`trno` from `trdinvfb` aa where aa.`branch`=@branch) AND a.`branch`=@branch and a.`cd_sales`=@sales AND (d.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and e.`inv_cons`=@cons AND e.`cash`+e.`ebank`>0"
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND a.`cd_cust`=@pel"
                    End If
                End If
            End If
            cmd_stmAR = New MySqlCommand(strSqlAR, Cn)
            cmd_stmAR.CommandTimeout = 1000
            cmd_stmAR.Parameters.AddWithValue("@branch", strbranch)
            cmd_stmAR.Parameters.AddWithValue("@tgl_dr", tgl_dr)
            cmd_stmAR.Parameters.AddWithValue("@tgl_samp", tgl_samp)
            cmd_stmAR.Parameters.AddWithValue("@sales", Strslse)
            cmd_stmAR.Parameters.AddWithValue("@pel", Strpel)
            cmd_stmAR.Parameters.AddWithValue("@cons", strcustCN)
            rd_stmAR = cmd_stmAR.ExecuteReader
            While rd_stmAR.Read
                notrno = IIf(IsDBNull(rd_stmAR.GetInt32("trno")), "", rd_stmAR.GetInt32("trno"))
                no_faktur = strcustCN & "." & notrno
                tgl_faktur = rd_stmAR.GetDateTime("trdate")
                dt_bayar = rd_stmAR.GetDateTime("dt_bayar")
                cd_sales = IIf(IsDBNull(rd_stmAR.Item("no_faktur")), "", rd_stmAR.Item("no_faktur"))
                cd_cust = IIf(IsDBNull(rd_stmAR.Item("cd_cust")), "", rd_stmAR.Item("cd_cust"))
                sub_cust = IIf(IsDBNull(rd_stmAR.Item("name")), "", rd_stmAR.Item("name"))
                str_type_sales = IIf(IsDBNull(rd_stmAR.Item("type_sales")), "", rd_stmAR.Item("type_sales"))
                str_code_sales = IIf(IsDBNull(rd_stmAR.Item("cd_sales")), "", rd_stmAR.Item("cd_sales"))
                nama_produk = IIf(IsDBNull(rd_stmAR.Item("from_MSISDN")), "", rd_stmAR.Item("from_MSISDN"))
                qty = IIf(IsDBNull(rd_stmAR.GetDecimal("qty")), 0, rd_stmAR.GetDecimal("qty"))
                disc = IIf(IsDBNull(rd_stmAR.GetDecimal("disc")), 0, rd_stmAR.GetDecimal("disc"))
                tot_jual = IIf(IsDBNull(rd_stmAR.GetDecimal("bayar")), 0, rd_stmAR.GetDecimal("bayar"))
                tagihan_sev = IIf(IsDBNull(rd_stmAR.GetDecimal("tagihan_sev")), 0, rd_stmAR.GetDecimal("tagihan_sev"))
                If disc > 0 Then
                    tot_jual = tot_jual - ((disc / 100) * tot_jual)
                End If
                'item product 
                sta_inp = False
                dr = DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & no_faktur.Trim() & "'", "no_inv,tgl")
                ' Matching follows the third pass. With RbtnL2 checked any row of the invoice
                ' counts; otherwise only a row dated on the payment day suppresses a new row.
                For Each irow2 In dr
                    Try
                        tgl_inp = irow2.Item(1)
                        If RbtnL2.Checked = True Then
                            sta_inp = True
                            Exit For
                        End If
                        If tgl_inp.ToString("yyyyMMdd") = dt_bayar.ToString("yyyyMMdd") Then
                            sta_inp = True
                            Exit For
                        End If
                    Catch ex As Exception
                    End Try
                Next

                If sta_inp = False Then

                    person = ""
                    Select Case str_type_sales
                        Case "1"
                            For Each irow As DataRow In DtBra1.Rows
                                If irow(0).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(1)
                                    Exit For
                                End If
                            Next

                        Case "2"
                            For Each irow As DataRow In DtSup.Rows
                                If irow(0).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(1)
                                    Exit For
                                End If
                            Next

                        Case "3"
                            For Each irow As DataRow In Dtloc.Rows
                                If irow(0).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(1)
                                    Exit For
                                End If
                            Next

                        Case "4"
                            For Each irow As DataRow In DtSales.Rows
                                If irow(1).ToString.Trim = str_code_sales.Trim Then
                                    str_code_sales = irow(0)
                                    person = irow(2)
                                    Exit For
                                End If
                            Next
                    End Select

                    ' The row is dated by the payment like the third pass's rows, but its amount,
                    ' balance and sevdeposit come from this pass's header and line values.
                    irow1 = DSLapPenjualan1.Tables("DtRekapTerimaUang").NewRow
                    irow1.Item(0) = strcompany
                    irow1.Item(1) = dt_bayar
                    irow1.Item(2) = CboBra.Text
                    irow1.Item(3) = str_code_sales
                    irow1.Item(4) = person
                    irow1.Item(5) = cd_cust
                    irow1.Item(6) = sub_cust
                    irow1.Item(7) = no_faktur
                    irow1.Item(8) = cd_sales
                    irow1.Item(9) = tgl_faktur
                    irow1.Item(10) = tagihan_sev
                    irow1.Item("byr_ar") = tagihan_sev
                    irow1.Item("sevdeposit") = qty
                    DSLapPenjualan1.Tables("DtRekapTerimaUang").Rows.Add(irow1)
                End If

            End While
            rd_stmAR.Close()


            'terima uang
            If strSlse = "" Then
                ' Fifth pass: receipt lines dated in the range, for this form code, with cash plus
                ' ebank above zero, joined to their invoice header only. RbtnJenis1 takes invoices
                ' whose type_cust is anything but '1'; otherwise type_cust '1' with the optional
                ' customer filter. The salesperson filter here tests the receipt header's
                ' cd_sales.
                If RbtnJenis1.Checked = True Then
                    strsqlAR = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@cons AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp)"
                    ' type_cust <> '1' admits every non-branch invoice. An invoice that got no
                    ' recap row in the earlier passes finds no row below, and its receipt changes
                    ' nothing.
                    strSqlAR = strSqlAR & " and c.`type_cust`<>'1' AND b.`cash`+b.`ebank`>0"
                Else
                    strsqlAR = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@cons AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp)"
                    strSqlAR = strSqlAR & " and c.`type_cust`='1' AND b.`cash`+b.`ebank`>0"
                    If Strpel <> "" Then
                        ' In these receipt statements trhinvfa is aliased c, so the customer
                        ' filter tests c.cd_cust.
                        strsqlAR = strsqlAR & " AND c.`cd_cust`=@pel"
                    End If

                End If
            Else
                If RbtnJenis1.Checked = True Then
                    strsqlAR = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@cons AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and a.`cd_sales`=@sales"
                    strSqlAR = strSqlAR & " and c.`type_cust`<>'1' AND b.`cash`+b.`ebank`>0"
                Else
                    strsqlAR = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@cons AND (a.`trdate` BETWEEN @tgl_dr AND @tgl_samp) and a.`cd_sales`=@sales"
                    strSqlAR = strSqlAR & " and c.`type_cust`='1' AND b.`cash`+b.`ebank`>0"
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND c.`cd_cust`=@pel"
                    End If
                End If
            End If

            cmd_stmAR = New MySqlCommand(strSqlAR, Cn)
            cmd_stmAR.CommandTimeout = 1000
            cmd_stmAR.Parameters.AddWithValue("@branch", strbranch)
            cmd_stmAR.Parameters.AddWithValue("@tgl_dr", tgl_dr)
            cmd_stmAR.Parameters.AddWithValue("@tgl_samp", tgl_samp)
            cmd_stmAR.Parameters.AddWithValue("@sales", Strslse)
            cmd_stmAR.Parameters.AddWithValue("@pel", Strpel)
            cmd_stmAR.Parameters.AddWithValue("@cons", strcustCN)
            rd_stmAR = cmd_stmAR.ExecuteReader
            ' cash_tunai and cash_bank hold the cash and e-bank amounts of the current receipt
            ' line. Both this pass and the next overwrite them for every record.
            Dim cash_tunai As Decimal = 0
            Dim cash_bank As Decimal = 0
            ' No row is created in this pass. A receipt updates at most one row of its invoice, or
            ' none if no row fits, and rows of other invoices are untouched.
            While rd_stmAR.Read
                notrno = IIf(IsDBNull(rd_stmAR.GetInt32("inv_no")), "", rd_stmAR.GetInt32("inv_no"))
                no_faktur = strcustCN & "." & notrno
                ' Here tgl_faktur is the receipt date (trharfa.trdate) and tgl_bayar is the
                ' invoice date (date_inv), the reverse of the names' use in the earlier passes.
                tgl_faktur = rd_stmAR.GetDateTime("trdate")
                tgl_bayar = rd_stmAR.GetDateTime("date_inv")
                cash_tunai = IIf(IsDBNull(rd_stmAR.GetDecimal("cash")), 0, rd_stmAR.GetDecimal("cash"))
                cash_bank = IIf(IsDBNull(rd_stmAR.GetDecimal("ebank")), 0, rd_stmAR.GetDecimal("ebank"))

                'item product 
                dr = DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & no_faktur.Trim() & "'", "no_inv,tgl")
                For Each irow2 In dr
                    Try
                        ' dt_bayar now holds the date stored in column 1 of the recap row being
                        ' examined.
                        dt_bayar = irow2.Item(1)
                        ' With RbtnL2 checked, only the first, earliest-dated row of the invoice
                        ' is updated, because every path through this block ends in Exit For. The
                        ' one exception is when an exception occurs first; the next row is then
                        ' tried.
                        If RbtnL2.Checked = True Then
                            ' This is true when the receipt falls on the invoice's day or the
                            ' invoice date lies in the range, both bounds included. Example: an
                            ' invoice on the range's first day passes the equality with tgl_dr.
                            ' One dated the day before the range passes only if the receipt was
                            ' made that same day.
                            If tgl_faktur.ToString("yyyyMMdd") = tgl_bayar.ToString("yyyyMMdd") Or (tgl_bayar.ToString("yyyyMMdd") > tgl_dr And tgl_bayar.ToString("yyyyMMdd") < tgl_samp) Or tgl_bayar.ToString("yyyyMMdd") = tgl_dr Or tgl_bayar.ToString("yyyyMMdd") = tgl_samp Then
                                If cash_tunai > 0 Then
                                    irow2.Item("byr_tunai") += cash_tunai
                                End If
                                If cash_bank > 0 Then
                                    irow2.Item("byr_ebank") += cash_bank
                                End If
                                ' byr_ar is recomputed from the running totals rather than
                                ' decremented. Example: tot_jual 100000, 30000 cash already
                                ' recorded and a new 50000 e-bank receipt give byr_ar = 100000 -
                                ' (30000 + 50000) = 20000.
                                irow2.Item("byr_ar") = irow2.Item("tot_jual") - (irow2.Item("byr_tunai") + irow2.Item("byr_ebank"))
                            Else
                                ' This branch covers an invoice dated outside the range and paid
                                ' on a different day. The money goes to the lunas1 columns instead
                                ' of byr_tunai and byr_ebank.
                                If cash_tunai > 0 Then
                                    irow2.Item("lunas1_ar_tunai") += cash_tunai
                                End If
                                If cash_bank > 0 Then
                                    irow2.Item("lunas1_ar_ebank") += cash_bank
                                End If
                                ' The row's sales figures are then cleared. The balance becomes 0,
                                ' and tot_jual keeps only the byr_tunai plus byr_ebank already on
                                ' the row, or stays 0. sevdeposit and every product quantity are
                                ' zeroed. Example: byr_tunai 0 and byr_ebank 20000 leave tot_jual
                                ' at 20000.
                                If cash_tunai > 0 Or cash_bank > 0 Then
                                    irow2.Item("Byr_ar") = 0
                                    irow2.Item("tot_jual") = 0
                                    If irow2.Item("byr_tunai") > 0 Or irow2.Item("byr_ebank") > 0 Then
                                        irow2.Item("tot_jual") = irow2.Item("byr_tunai") + irow2.Item("byr_ebank")
                                    End If
                                    irow2.Item("sevdeposit") = 0
                                    irow2.Item("i10") = 0
                                    irow2.Item("i100") = 0
                                    irow2.Item("i15") = 0
                                    irow2.Item("i25") = 0
                                    irow2.Item("i5") = 0
                                    irow2.Item("i50") = 0
                                    irow2.Item("ilt") = 0


                                    irow2.Item("m10") = 0
                                    irow2.Item("m100") = 0
                                    irow2.Item("m25") = 0
                                    irow2.Item("m50") = 0

                                    irow2.Item("sevm") = 0
                                    irow2.Item("sevm3") = 0
                                    irow2.Item("sevi") = 0
                                    irow2.Item("sevi3") = 0

                                    irow2.Item("so10") = 0
                                    irow2.Item("so100") = 0
                                    irow2.Item("so20") = 0
                                    irow2.Item("so50") = 0

                                    irow2.Item("spi") = 0
                                    irow2.Item("spi5") = 0
                                    irow2.Item("spi3") = 0
                                    irow2.Item("spi2") = 0

                                    irow2.Item("spm") = 0
                                    irow2.Item("spm5") = 0
                                    irow2.Item("spm3") = 0
                                    irow2.Item("spm2") = 0
                                    irow2.Item("spm50") = 0

                                    irow2.Item("spms") = 0
                                    irow2.Item("spso") = 0
                                    irow2.Item("spso5") = 0

                                    irow2.Item("sv10") = 0
                                    irow2.Item("sv100") = 0
                                    irow2.Item("sv25") = 0
                                    irow2.Item("sv5") = 0
                                    irow2.Item("sv50") = 0

                                    irow2.Item("spds2") = 0
                                    irow2.Item("spds3") = 0
                                    irow2.Item("spds5") = 0

                                    irow2.Item("im50") = 0
                                    irow2.Item("im100") = 0
                                    irow2.Item("im150") = 0


                                    irow2.Item("spa15") = 0
                                    irow2.Item("spb10") = 0
                                    irow2.Item("spb15") = 0
                                    irow2.Item("spb20") = 0
                                    irow2.Item("spb5") = 0
                                    irow2.Item("iin25") = 0

                                    irow2.Item("spa24") = 0
                                    irow2.Item("spbb5") = 0
                                    Exit For
                                End If
                            End If
                            Exit For
                        End If
                        ' With RbtnL2 unchecked, a receipt only touches a row whose stored day
                        ' equals the receipt day. That is the invoice's own row when it was paid
                        ' on the invoice day, or the payment row the third or fourth pass made for
                        ' that day. Rows with other dates are passed over.
                        If dt_bayar.ToString("yyyyMMdd") = tgl_faktur.ToString("yyyyMMdd") Then
                            ' The in-range test and its two outcomes are the same as in the RbtnL2
                            ' branch above, applied to the row dated on the receipt day.
                            If tgl_faktur.ToString("yyyyMMdd") = tgl_bayar.ToString("yyyyMMdd") Or (tgl_bayar.ToString("yyyyMMdd") > tgl_dr And tgl_bayar.ToString("yyyyMMdd") < tgl_samp) Or tgl_bayar.ToString("yyyyMMdd") = tgl_dr Or tgl_bayar.ToString("yyyyMMdd") = tgl_samp Then
                                If cash_tunai > 0 Then
                                    irow2.Item("byr_tunai") += cash_tunai
                                End If
                                If cash_bank > 0 Then
                                    irow2.Item("byr_ebank") += cash_bank
                                End If
                                irow2.Item("byr_ar") = irow2.Item("tot_jual") - (irow2.Item("byr_tunai") + irow2.Item("byr_ebank"))
                            Else
                                If cash_tunai > 0 Then
                                    irow2.Item("lunas1_ar_tunai") += cash_tunai
                                End If
                                If cash_bank > 0 Then
                                    irow2.Item("lunas1_ar_ebank") += cash_bank
                                End If
                                If cash_tunai > 0 Or cash_bank > 0 Then
                                    irow2.Item("Byr_ar") = 0
                                    irow2.Item("tot_jual") = 0
                                    If irow2.Item("byr_tunai") > 0 Or irow2.Item("byr_ebank") > 0 Then
                                        irow2.Item("tot_jual") = irow2.Item("byr_tunai") + irow2.Item("byr_ebank")
                                    End If
                                    irow2.Item("sevdeposit") = 0

                                    irow2.Item("i10") = 0
                                    irow2.Item("i100") = 0
                                    irow2.Item("i15") = 0
                                    irow2.Item("i25") = 0
                                    irow2.Item("i5") = 0
                                    irow2.Item("i50") = 0
                                    irow2.Item("ilt") = 0

                                    irow2.Item("m10") = 0
                                    irow2.Item("m100") = 0
                                    irow2.Item("m25") = 0
                                    irow2.Item("m50") = 0

                                    irow2.Item("sevm") = 0
                                    irow2.Item("sevm3") = 0
                                    irow2.Item("sevi") = 0
                                    irow2.Item("sevi3") = 0

                                    irow2.Item("so10") = 0
                                    irow2.Item("so100") = 0
                                    irow2.Item("so20") = 0
                                    irow2.Item("so50") = 0

                                    irow2.Item("spi") = 0
                                    irow2.Item("spi5") = 0
                                    irow2.Item("spi3") = 0
                                    irow2.Item("spi2") = 0

                                    irow2.Item("spm") = 0
                                    irow2.Item("spm5") = 0
                                    irow2.Item("spm3") = 0
                                    irow2.Item("spm2") = 0
                                    irow2.Item("spm50") = 0

                                    irow2.Item("spms") = 0
                                    irow2.Item("spso") = 0
                                    irow2.Item("spso5") = 0

                                    irow2.Item("sv10") = 0
                                    irow2.Item("sv100") = 0
                                    irow2.Item("sv25") = 0
                                    irow2.Item("sv5") = 0
                                    irow2.Item("sv50") = 0

                                    irow2.Item("spds2") = 0
                                    irow2.Item("spds3") = 0
                                    irow2.Item("spds5") = 0

                                    irow2.Item("im50") = 0
                                    irow2.Item("im100") = 0
                                    irow2.Item("im150") = 0


                                    irow2.Item("spa15") = 0
                                    irow2.Item("spb10") = 0
                                    irow2.Item("spb15") = 0
                                    irow2.Item("spb20") = 0
                                    irow2.Item("spb5") = 0
                                    irow2.Item("iin25") = 0

                                    irow2.Item("spa24") = 0
                                    irow2.Item("spbb5") = 0


                                End If
                            End If
                            ' The loop stops once the row dated on the receipt day has been
                            ' handled, whichever branch ran.
                            Exit For
                        End If

                    Catch ex As Exception
                    End Try
                Next
            End While
            ' This reader must be closed before the last pass runs its command on the same
            ' connection.
            rd_stmAR.Close()

            'terima uang

            If strSlse = "" Then
                ' Sixth pass: every qualifying receipt line dated strictly before @tgl_samp, with
                ' no lower bound, so receipts from before the range are included. The type,
                ' customer and salesperson filters are the same as in the fifth pass.
                If RbtnJenis1.Checked = True Then
                    strsqlAR = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@cons AND a.`trdate`<@tgl_samp"
                    strSqlAR = strSqlAR & " and c.`type_cust`<>'1' AND b.`cash`+b.`ebank`>0"
                Else

                    strsqlAR = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@cons AND a.`trdate`<@tgl_samp"
                    strSqlAR = strSqlAR & " and c.`type_cust`='1' AND b.`cash`+b.`ebank`>0"
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND c.`cd_cust`=@pel"
                    End If

                End If

            Else
                If RbtnJenis1.Checked = True Then
                    strsqlAR = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@cons AND a.`trdate`<@tgl_samp and a.`cd_sales`=@sales"
                    strSqlAR = strSqlAR & " and c.`type_cust`<>'1' AND b.`cash`+b.`ebank`>0"
                Else

                    strsqlAR = "select a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,c.`trdate` as `date_inv`,b.`cash`,b.`ebank`  from `trharfa` a,`trdarfa` b,`trhinvfa` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and  a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and a.`branch`=@branch and b.`inv_cons`=@cons AND a.`trdate`<@tgl_samp and a.`cd_sales`=@sales"
                    strSqlAR = strSqlAR & " and c.`type_cust`='1' AND b.`cash`+b.`ebank`>0"
                    If Strpel <> "" Then
                        strsqlAR = strsqlAR & " AND c.`cd_cust`=@pel"
                    End If

                End If

            End If
            cmd_stmAR = New MySqlCommand(strSqlAR, Cn)
            cmd_stmAR.CommandTimeout = 1000
            cmd_stmAR.Parameters.AddWithValue("@branch", strbranch)
            cmd_stmAR.Parameters.AddWithValue("@tgl_dr", tgl_dr)
            cmd_stmAR.Parameters.AddWithValue("@tgl_samp", tgl_samp)
            cmd_stmAR.Parameters.AddWithValue("@sales", Strslse)
            cmd_stmAR.Parameters.AddWithValue("@pel", Strpel)
            cmd_stmAR.Parameters.AddWithValue("@cons", strcustCN)
            rd_stmAR = cmd_stmAR.ExecuteReader

            ' Again tgl_faktur is the receipt date and tgl_bayar the invoice date. Only the
            ' receipt date is used below.
            While rd_stmAR.Read
                notrno = IIf(IsDBNull(rd_stmAR.GetInt32("inv_no")), "", rd_stmAR.GetInt32("inv_no"))
                no_faktur = strcustCN & "." & notrno
                tgl_faktur = rd_stmAR.GetDateTime("trdate")
                tgl_bayar = rd_stmAR.GetDateTime("date_inv")
                cash_tunai = IIf(IsDBNull(rd_stmAR.GetDecimal("cash")), 0, rd_stmAR.GetDecimal("cash"))
                cash_bank = IIf(IsDBNull(rd_stmAR.GetDecimal("ebank")), 0, rd_stmAR.GetDecimal("ebank"))
                'item product 
                dr = DSLapPenjualan1.Tables("DtRekapTerimaUang").Select("no_inv='" & no_faktur.Trim() & "'", "no_inv,tgl")
                For Each irow2 In dr
                    Try
                        dt_bayar = irow2.Item(1)
                        ' A receipt lowers the balance of each row of its invoice dated after the
                        ' receipt day, but only while that balance is above zero. The loop never
                        ' stops early, so several later rows can each be reduced. Example: byr_ar
                        ' 50000 on a later row and a 20000 receipt leave 30000; a row dated on the
                        ' receipt day is untouched.
                        If dt_bayar.ToString("yyyyMMdd") > tgl_faktur.ToString("yyyyMMdd") Then
                            If irow2.Item("byr_ar") > 0 Then
                                irow2.Item("byr_ar") -= (cash_tunai + cash_bank)
                            End If
                        End If
                    Catch ex As Exception
                    End Try

                Next
            End While
            rd_stmAR.Close()

        Catch ex As Exception
            ' A failure in any pass lands here. The message shows the exception text, and rows
            ' added before the failure stay in the table, so the recap can be partial.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Close sits outside the Try, so it runs after a completed report and after a reported
        ' failure alike.
        Cn.Close()


    End Sub
End Class
