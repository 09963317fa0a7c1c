' Builds the stock-out side of a global inventory report for one branch by folding four MySQL
' result sets into the DtPersediaanGlobal table of DSLapInventory1. The four sets are transfers
' and sales of items keyed by number alone, then transfers and sales of catalogue products keyed
' by number plus product code. Each transaction dated before DTPTgl1 shifts the opening quantity
' and value (columns 5 and 6). Later transactions add to an in, out or sale column pair, chosen by
' transaction type. After every change, the row's ending quantity and value (columns 15 and 16)
' are recomputed, so the table must already hold the opening rows built elsewhere, plus DtSev and
' DtProductPrc for cost prices.
Imports MySql.Data.MySqlClient
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the four queries in a fixed order on one connection, each reader closed before the next
    ''' opens. Rows that earlier code or an earlier section added are visible to later sections, so
    ''' a later match updates an existing row instead of adding a new one.
    ''' </summary>
    Sub P_keluarsevNew(ByVal strbranch As String)

        Dim H_disc As Decimal
        Dim H_discI As Decimal
        Dim h_harga As Decimal
        Dim strsql As String
        Dim comms As MySqlCommand
        Dim readers As MySqlDataReader
        Dim cons As New MySqlConnection
        ' The connection comes from NorneMex1.F_con with the shared server, user, password and
        ' main database names, and is opened inside the Try below.
        cons = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim harga As Decimal
        Dim type_trans As String
        Dim branch_to As String
        Dim Productcode As String
        Dim Productname As String
        Dim to_MSISDN As String
        Dim bayar As Decimal
        Dim from_MSISDN As String
        Dim trtype As String
        Dim jualqty As Decimal
        Dim trdate As DateTime
        Dim price_modal As Decimal
        Dim acc_code As String
        Dim A_datefr As String
        Dim A_date As String
        Dim A_dateto As String

        Dim total_modal As Decimal
        Dim CD_to As String

        A_datefr = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' The query window runs from the period start (cell 1 of the selected CboPeriod row) to
        ' DTPTgl2. DTPTgl1 is used only as the cutoff between opening balance and in-range
        ' movement.
        A_date = CType(CboPeriod.ActiveRow.Cells(1).Value, DateTime).ToString("yyyy-MM-dd")
        A_dateto = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' Any exception in the four sections shows its message and ends processing, but rows
        ' already changed in DtPersediaanGlobal keep their partial totals.
        Try
            cons.Open()

            'Transfer stok ke kios
            '--------------------------------------
            strsql = "select `trdate`,`jenis`,`from_MSISDN`,`to_MSISDN`,`Qty`,`branch1`,modal from trhsinefa where `branch`=@branch " & _
                     " AND (`trdate` BETWEEN @datefr AND @dateto) order by `trno`"
            comms = New MySqlCommand(strsql, cons)
            comms.Parameters.AddWithValue("@branch", strbranch)
            ' Every query binds @datefr to A_date, the period start, so transactions before
            ' DTPTgl1 are read too and folded into the opening columns.
            comms.Parameters.AddWithValue("@datefr", A_date)
            comms.Parameters.AddWithValue("@dateto", A_dateto)
            readers = comms.ExecuteReader()
            Do While readers.Read
                trdate = readers.GetDateTime("trdate")
                ' The names are crossed here: to_MSISDN holds the from_msisdn column and
                ' from_MSISDN holds to_msisdn, and the lookups below use them as stored.
                to_MSISDN = IIf(IsDBNull(readers.Item("from_msisdn")), "", readers.Item("from_msisdn"))
                from_MSISDN = IIf(IsDBNull(readers.Item("to_msisdn")), "", readers.Item("to_msisdn"))
                branch_to = IIf(IsDBNull(readers.Item("branch1")), "", readers.Item("branch1"))
                type_trans = IIf(IsDBNull(readers.Item("jenis")), "", readers.Item("jenis"))
                ' IIf evaluates to Object, and assigning it to a Decimal or String relies on
                ' late-bound conversion. A NULL quantity or cost becomes 0.
                jualqty = IIf(IsDBNull(readers.Item("Qty")), 0, readers.Item("Qty"))
                price_modal = 0
                price_modal = IIf(IsDBNull(readers.Item("modal")), 0, readers.Item("modal"))
                ' The year is compared as a string, which orders correctly for four-digit years.
                ' For a 2012 row, the cost is replaced by column 2 of the first DtSev row whose
                ' column 0 matches the number. If none matches, the modal column value stays.
                If trdate.ToString("yyyy") < "2013" Then

                    For Each DRsev As DataRow In DtSev.Rows
                        If to_MSISDN.Trim = DRsev(0).ToString.Trim Then
                            price_modal = DRsev(2)
                            Exit For
                        End If
                    Next

                End If
                ' The flag is set but never read in this section, so a number with no row in
                ' DtPersediaanGlobal is simply skipped here.
                Dim d_pstok As Boolean = False
                ' Linear scan with Exit For: only the first row whose key (column 3) matches is
                ' changed, so duplicate keys leave later rows untouched.
                For Each DRPstock As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If DRPstock(3).ToString.Trim = to_MSISDN.Trim Then
                        d_pstok = True
                        ' Before the cutoff, the transfer lowers the opening stock of the sending
                        ' row. Otherwise, jenis 1, 2 or 3 counts in columns 23 and 24, and any
                        ' other jenis in columns 13 and 14.
                        If trdate < DTPTgl1.Value.Date Then
                            DRPstock(5) -= jualqty
                            DRPstock(6) -= jualqty * price_modal
                        Else
                            If type_trans = "1" Or type_trans = "2" Or type_trans = "3" Then
                                DRPstock(23) += jualqty
                                DRPstock(24) += jualqty * price_modal
                            Else
                                DRPstock(13) += jualqty
                                DRPstock(14) += jualqty * price_modal
                            End If
                        End If
                        ' Ending quantity is opening plus ins (7, 9, 21) minus outs (11, 13, 23),
                        ' and column 16 does the same for values. Example: 100 + 20 + 5 + 0 − (30
                        ' + 10 + 5) = 80.
                        DRPstock(15) = DRPstock(5) + DRPstock(7) + DRPstock(9) + DRPstock(21) - (DRPstock(11) + DRPstock(13) + DRPstock(23))
                        DRPstock(16) = DRPstock(6) + DRPstock(8) + DRPstock(10) + DRPstock(22) - (DRPstock(12) + DRPstock(14) + DRPstock(24))
                        Exit For
                    End If
                Next

                ' The receiving side is posted only when the transfer targets this same branch and
                ' jenis is 1, 2 or 3. Before the cutoff it raises opening stock; otherwise it
                ' lands in columns 21 and 22.
                If branch_to.Trim = strbranch.Trim And (type_trans = "1" Or type_trans = "2" Or type_trans = "3") Then
                    For Each DRPstock As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                        If DRPstock(3).ToString.Trim = from_MSISDN.Trim Then
                            d_pstok = True
                            If trdate < DTPTgl1.Value.Date Then
                                DRPstock(5) += jualqty
                                DRPstock(6) += jualqty * price_modal
                            Else
                                If type_trans = "1" Or type_trans = "2" Or type_trans = "3" Then
                                    DRPstock(21) += jualqty
                                    DRPstock(22) += jualqty * price_modal
                                Else
                                    DRPstock(9) += jualqty
                                    DRPstock(10) += jualqty * price_modal
                                End If
                            End If
                            DRPstock(15) = DRPstock(5) + DRPstock(7) + DRPstock(9) + DRPstock(21) - (DRPstock(11) + DRPstock(13) + DRPstock(23))
                            DRPstock(16) = DRPstock(6) + DRPstock(8) + DRPstock(10) + DRPstock(22) - (DRPstock(12) + DRPstock(14) + DRPstock(24))
                            Exit For
                        End If
                    Next
                End If
            Loop
            ' The reader must be closed before the next ExecuteReader on the same connection.
            readers.Close()

            'Sales kios
            '-----------------------------------------------------
            strsql = "select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`Qty`,b.`Bayar`,b.harga_modal from trhinvfa a ," & _
                          "trdinvfb b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch " & _
                        " AND (a.`trdate` BETWEEN @datefr AND @dateto) order by a.`trno`"
            ' Second section: sales lines of number-keyed items, joined header to detail on branch
            ' and trno.
            comms = New MySqlCommand(strsql, cons)
            comms.Parameters.AddWithValue("@branch", strbranch)
            comms.Parameters.AddWithValue("@datefr", A_date)
            comms.Parameters.AddWithValue("@dateto", A_dateto)
            readers = comms.ExecuteReader()
            Do While readers.Read
                trdate = readers.GetDateTime("trdate")
                H_disc = IIf(IsDBNull(readers.Item("disc")), 0, readers.Item("disc"))
                from_MSISDN = IIf(IsDBNull(readers.Item("from_MSISDN")), "", readers.Item("from_MSISDN"))
                trtype = IIf(IsDBNull(readers.Item("type")), "", readers.Item("type"))
                jualqty = IIf(IsDBNull(readers.Item("qty")), 0, readers.Item("qty"))
                bayar = IIf(IsDBNull(readers.Item("bayar")), 0, readers.Item("bayar"))
                h_harga = 0
                price_modal = 0
                ' The cost comes from the detail line's harga_modal and is replaced by the DtSev
                ' price for pre-2013 sales, as in the transfer section.
                price_modal = IIf(IsDBNull(readers.Item("harga_modal")), 0, readers.Item("harga_modal"))
                If trdate.ToString("yyyy") < "2013" Then

                    For Each DRsev As DataRow In DtSev.Rows
                        If from_MSISDN.Trim = DRsev(0).ToString.Trim Then
                            price_modal = DRsev(2)
                            Exit For
                        End If
                    Next

                End If
                ' Value is quantity times unit cost with no tax division here; for example, 3 ×
                ' 25000 gives 75000.
                total_modal = jualqty * price_modal
                Dim d_pstok As Boolean = False
                For Each DRPstock As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If DRPstock(3).ToString.Trim = from_MSISDN.ToString.Trim Then
                        d_pstok = True
                        ' Before the cutoff, the sale lowers opening stock. Header type "005"
                        ' posts to columns 23 and 24, and every other type to the sale columns 11
                        ' and 12. Rows that are not found are not created in this section.
                        If trdate < DTPTgl1.Value.Date Then
                            DRPstock(5) -= jualqty
                            DRPstock(6) -= total_modal
                        Else
                            If trtype = "005" Then
                                DRPstock(23) += jualqty
                                DRPstock(24) += total_modal
                            Else
                                DRPstock(11) += jualqty
                                DRPstock(12) += total_modal
                            End If
                        End If
                        DRPstock(15) = DRPstock(5) + DRPstock(7) + DRPstock(9) + DRPstock(21) - (DRPstock(11) + DRPstock(13) + DRPstock(23))
                        DRPstock(16) = DRPstock(6) + DRPstock(8) + DRPstock(10) + DRPstock(22) - (DRPstock(12) + DRPstock(14) + DRPstock(24))
                        Exit For
                    End If
                Next

            Loop
            readers.Close()

            'Transfer stok ae kios ambil global . gk bawa modal

            strsql = "select a.`trdate`,a.`type`,a.`fr_msisdn`,a.`to_msisdn`,a.`type`,a.`type_to`,a.`cd_to`,b.`product`,b.`qty`,c.`desc` from trhsinfa a ," & _
                        "trdsinfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_sin`='2' AND a.`branch`=@branch " & _
                        " AND (a.`trdate` BETWEEN @datefr AND @dateto) order by a.`trno`,c.`desc`"
            ' Third section: transfers of category 3 products whose jenis_sin is '2'. Each line is
            ' ordered by trno, then by product description.
            comms = New MySqlCommand(strsql, cons)
            comms.Parameters.AddWithValue("@branch", strbranch)
            comms.Parameters.AddWithValue("@datefr", A_date)
            comms.Parameters.AddWithValue("@dateto", A_dateto)
            readers = comms.ExecuteReader()
            Do While readers.Read
                trdate = readers.GetDateTime("trdate")
                ' Productname holds the product code column and Productcode holds the description
                ' column. The key in column 3 is the sending number followed by the product code.
                Productname = IIf(IsDBNull(readers.Item("product")), "", readers.Item("product"))
                trtype = IIf(IsDBNull(readers.Item("type")), "", readers.Item("type"))
                type_trans = IIf(IsDBNull(readers.Item("type_to")), "", readers.Item("type_to"))
                CD_to = IIf(IsDBNull(readers.Item("cd_to")), "", readers.Item("cd_to"))
                Productcode = IIf(IsDBNull(readers.Item("desc")), "", readers.Item("desc"))
                jualqty = IIf(IsDBNull(readers.Item("qty")), 0, readers.Item("qty"))    'Digunakan untuk qty transfer
                from_MSISDN = IIf(IsDBNull(readers.Item("fr_msisdn")), "", readers.Item("fr_msisdn"))
                to_MSISDN = IIf(IsDBNull(readers.Item("to_msisdn")), "", readers.Item("to_msisdn"))
                acc_code = from_MSISDN & Productname
                price_modal = 0
                ' A failure inside the price scan is swallowed, leaving price_modal at 0 or at the
                ' last price assigned before the failure.
                Try
                    ' Rows come sorted by tgl. Equal dates take that price and stop, earlier dates
                    ' keep overwriting, and the first later date stops. With prices 1000 at
                    ' 20130101 and 1200 at 20130601, a 20130415 sale costs 1000.
                    For Each msg In DtProductPrc.Select("product='" & Productname.Replace("'", "''") & "'", "product,tgl")
                        Select Case trdate.ToString("yyyyMMdd")
                            Case msg(1)
                                price_modal = msg(2)
                                Exit For
                            Case Is > msg(1)
                                price_modal = msg(2)
                            Case Is < msg(1)
                                Exit For
                        End Select
                    Next
                Catch ex As Exception
                End Try
                Dim d_pstok As Boolean = False
                For Each DRPstock As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    ' Here acc_code is compared without trimming, so a key matches only if its
                    ' trimmed form equals acc_code exactly.
                    If DRPstock(3).ToString.Trim = acc_code Then
                        d_pstok = True
                        If trdate < DTPTgl1.Value.Date Then
                            DRPstock(5) -= jualqty
                            ' Transfer values divide quantity × cost by 1.1. For example, 10 ×
                            ' 1100 = 11000, and 11000 / 1.1 = 10000.
                            DRPstock(6) -= (jualqty * price_modal) / 1.1
                        Else
                            ' Types 001, 002 and 003 post to columns 23 and 24. Any other type
                            ' posts to 13 and 14.
                            If trtype = "001" Or trtype = "002" Or trtype = "003" Then
                                DRPstock(23) += jualqty
                                DRPstock(24) += (jualqty * price_modal) / 1.1
                            Else
                                DRPstock(13) += jualqty
                                DRPstock(14) += (jualqty * price_modal) / 1.1
                            End If
                        End If
                        DRPstock(15) = DRPstock(5) + DRPstock(7) + DRPstock(9) + DRPstock(21) - (DRPstock(11) + DRPstock(13) + DRPstock(23))
                        DRPstock(16) = DRPstock(6) + DRPstock(8) + DRPstock(10) + DRPstock(22) - (DRPstock(12) + DRPstock(14) + DRPstock(24))
                        Exit For
                    End If
                Next

                ' Uses type_to ("1") and cd_to against the branch to decide whether this branch
                ' also receives the goods. The receiving row is keyed by the destination number
                ' plus product code.
                If type_trans = "1" And CD_to = strbranch And (trtype = "001" Or trtype = "002" Or trtype = "003") Then
                    For Each DRPstock As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                        If DRPstock(3).ToString.Trim = to_MSISDN + Productname Then
                            If trdate < DTPTgl1.Value.Date Then
                                DRPstock(5) += jualqty
                                DRPstock(6) += (jualqty * price_modal) / 1.1
                            Else
                                ' On the receiving side, type 001 counts in columns 21 and 22,
                                ' while 002 and 003 count in columns 9 and 10.
                                If trtype = "001" Then
                                    DRPstock(21) += jualqty
                                    DRPstock(22) += (jualqty * price_modal) / 1.1
                                Else
                                    DRPstock(9) += jualqty
                                    DRPstock(10) += (jualqty * price_modal) / 1.1
                                End If
                            End If
                            DRPstock(15) = DRPstock(5) + DRPstock(7) + DRPstock(9) + DRPstock(21) - (DRPstock(11) + DRPstock(13) + DRPstock(23))
                            DRPstock(16) = DRPstock(6) + DRPstock(8) + DRPstock(10) + DRPstock(22) - (DRPstock(12) + DRPstock(14) + DRPstock(24))
                            Exit For
                        End If
                    Next
                End If

                ' The sender loop found no row, so a row is added under the sender key only. A
                ' receiving kiosk without an existing row gets nothing from this transfer.
                If d_pstok = False Then
                    ' A new row carries company, period and the branch text from CboBra, with
                    ' column 18 set to 0. Its key and description come from this transaction.
                    Dim NewRowpstock As DataRow
                    NewRowpstock = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow()
                    NewRowpstock(0) = strcompany
                    NewRowpstock(1) = strperiod
                    NewRowpstock(2) = CboBra.Text
                    NewRowpstock(18) = 0

                    NewRowpstock(3) = acc_code
                    NewRowpstock(4) = Productcode
                    ' The new row gets the same opening-or-movement split as an existing sender
                    ' row, then its own ending totals before it is added.
                    If trdate < DTPTgl1.Value.Date Then
                        NewRowpstock(5) -= jualqty
                        NewRowpstock(6) -= (jualqty * price_modal) / 1.1
                    Else
                        If trtype = "001" Or trtype = "002" Or trtype = "003" Then
                            NewRowpstock(23) += jualqty
                            NewRowpstock(24) += (jualqty * price_modal) / 1.1
                        Else
                            NewRowpstock(13) += jualqty
                            NewRowpstock(14) += (jualqty * price_modal) / 1.1
                        End If
                    End If
                    NewRowpstock(15) = NewRowpstock(5) + NewRowpstock(7) + NewRowpstock(9) + NewRowpstock(21) - (NewRowpstock(11) + NewRowpstock(13) + NewRowpstock(23))
                    NewRowpstock(16) = NewRowpstock(6) + NewRowpstock(8) + NewRowpstock(10) + NewRowpstock(22) - (NewRowpstock(12) + NewRowpstock(14) + NewRowpstock(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewRowpstock)
                End If
            Loop
            readers.Close()

            'Sales Kios
            '------------------------------------------
            strsql = "select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a," & _
                          "trdinvfc b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch " & _
                        " AND (a.`trdate` BETWEEN @datefr AND @dateto) order by a.`trno`,c.`desc`"
            ' Fourth section: sales lines of catalogue products, keyed by sending number plus
            ' product code like the third section.
            comms = New MySqlCommand(strsql, cons)
            comms.Parameters.AddWithValue("@branch", strbranch)
            comms.Parameters.AddWithValue("@datefr", A_date)
            comms.Parameters.AddWithValue("@dateto", A_dateto)
            readers = comms.ExecuteReader()
            Do While readers.Read
                trdate = readers.GetDateTime("trdate")
                Productname = IIf(IsDBNull(readers.Item("product")), "", readers.Item("product"))
                Productcode = IIf(IsDBNull(readers.Item("desc")), "", readers.Item("desc"))
                trtype = IIf(IsDBNull(readers.Item("type")), "", readers.Item("type"))
                from_MSISDN = IIf(IsDBNull(readers.Item("from_MSISDN")), "", readers.Item("from_MSISDN"))
                jualqty = IIf(IsDBNull(readers.Item("qty")), 0, readers.Item("qty")) 'digunakan untung qty jual
                H_disc = IIf(IsDBNull(readers.Item("disc")), 0, readers.Item("disc"))
                H_discI = IIf(IsDBNull(readers.Item("disca")), 0, readers.Item("disca"))
                h_harga = IIf(IsDBNull(readers.Item("price")), 0, readers.Item("price"))
                harga = IIf(IsDBNull(readers.Item("harga_modal")), 0, readers.Item("harga_modal"))
                acc_code = from_MSISDN & Productname
                price_modal = 0
                ' A positive harga_modal on the line is used as the unit cost. Zero or negative
                ' falls back to the dated DtProductPrc lookup, with the same ordering and error
                ' swallowing as the transfer section.
                If harga <= 0 Then
                    Try
                        For Each msg In DtProductPrc.Select("product='" & Productname.Replace("'", "''") & "'", "product,tgl")
                            Select Case trdate.ToString("yyyyMMdd")
                                Case msg(1)
                                    price_modal = msg(2)
                                    Exit For
                                Case Is > msg(1)
                                    price_modal = msg(2)
                                Case Is < msg(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    price_modal = harga
                End If
                ' Value is taken net of the 1.1 divisor. For example, 4 × 5500 = 22000, and 22000
                ' / 1.1 = 20000.
                total_modal = (jualqty * price_modal) / 1.1
                Dim d_pstok As Boolean = False
                For Each DRPstock As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If DRPstock(3).ToString.Trim = acc_code Then
                        d_pstok = True
                        If trdate < DTPTgl1.Value.Date Then
                            DRPstock(5) -= jualqty
                            DRPstock(6) -= total_modal
                        Else
                            ' As in the first sales section, type "005" goes to columns 23 and 24,
                            ' and all other types to 11 and 12.
                            If trtype = "005" Then
                                DRPstock(23) += jualqty
                                DRPstock(24) += total_modal
                            Else
                                DRPstock(11) += jualqty
                                DRPstock(12) += total_modal
                            End If
                        End If
                        DRPstock(15) = DRPstock(5) + DRPstock(7) + DRPstock(9) + DRPstock(21) - (DRPstock(11) + DRPstock(13) + DRPstock(23))
                        DRPstock(16) = DRPstock(6) + DRPstock(8) + DRPstock(10) + DRPstock(22) - (DRPstock(12) + DRPstock(14) + DRPstock(24))
                        Exit For
                    End If
                Next

                ' A sale with no matching row creates one keyed by acc_code, so later lines for
                ' the same key in this loop find and update it.
                If d_pstok = False Then
                    Dim NewRowpstock As DataRow
                    NewRowpstock = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow()
                    NewRowpstock(0) = strcompany
                    NewRowpstock(1) = strperiod
                    NewRowpstock(2) = CboBra.Text
                    NewRowpstock(18) = 0
                    NewRowpstock(3) = acc_code
                    NewRowpstock(4) = Productcode
                    If trdate < DTPTgl1.Value.Date Then
                        NewRowpstock(5) -= jualqty
                        NewRowpstock(6) -= total_modal
                    Else
                        If trtype = "005" Then
                            NewRowpstock(23) += jualqty
                            NewRowpstock(24) += total_modal
                        Else
                            NewRowpstock(11) += jualqty
                            NewRowpstock(12) += total_modal
                        End If
                    End If
                    NewRowpstock(15) = NewRowpstock(5) + NewRowpstock(7) + NewRowpstock(9) + NewRowpstock(21) - (NewRowpstock(11) + NewRowpstock(13) + NewRowpstock(23))
                    NewRowpstock(16) = NewRowpstock(6) + NewRowpstock(8) + NewRowpstock(10) + NewRowpstock(22) - (NewRowpstock(12) + NewRowpstock(14) + NewRowpstock(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewRowpstock)
                End If
            Loop
            readers.Close()
        Catch myerror As Exception
            ' The error is shown to the user and not rethrown, so the caller continues with
            ' whatever the table holds.
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        ' The connection is closed after the Try whether or not an exception occurred.
        cons.Close()

    End Sub

End Class
