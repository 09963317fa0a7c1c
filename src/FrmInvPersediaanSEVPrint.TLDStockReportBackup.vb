' Builds the TLD stock report rows for one branch in the DtPersediaanSev table of DSLapInventory1,
' reading stock master and transaction tables over one MySQL connection. P_TLDsevBackup writes the
' report from top to bottom. It gives the opening balance (A), additions from purchases and
' bonuses (B), and available stock as opening plus additions (C). It then gives reductions as
' sales in two blocks, each totalled per destination number (D1, D2), and the closing balance as
' available minus reductions (E). The form tables DtSev and DtSev1 serve as scratch lookups: DtSev
' holds codes and unit prices used to price the additions, and DtSev1 totals value and quantity
' per destination for each sales block. Every report row repeats company, period, branch text and
' title in columns 0 to 3, with figures in column 5 (value) and column 6 (quantity).
Imports MySql.Data.MySqlClient
Partial Public Class FrmInvPersediaanSEVPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows are appended in display order, so the order of the Add calls is the printed order, and
    ''' nothing here clears DtPersediaanSev first. Any exception is shown in a message box and
    ''' swallowed, so the rows added before it stay in the table.
    ''' </summary>
    Sub P_TLDsevBackup(ByVal strbranch As String)
        ' chk is reset to False only in the sales loops; in the opening-balance loop it starts as
        ' the Boolean default False.
        Dim chk As Boolean
        Dim MyConn1 As New MySqlConnection
        ' The connection comes from NorneMex1.F_con with the shared server, user, password and
        ' database values; it is opened inside the Try, but this call sits outside it.
        MyConn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim StrSQL, strdate1, strdate2, strdate3 As String
        Dim date1, date2 As Date
        ' There are two start dates: strdate2 (the date in column 1 of the selected period row)
        ' bounds the purchase and bonus queries, while strdate1 from DTPTgl1 bounds both sales
        ' blocks. All ranges end at strdate3 from DTPTgl2 and are inclusive through BETWEEN.
        strdate1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' Cells(1).Value is assigned to a Date, so an empty or non-date cell fails here, before
        ' the Try starts.
        date2 = CboPeriod.ActiveRow.Cells(1).Value
        strdate2 = date2.ToString("yyyy-MM-dd")
        strdate3 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim JudulLap As String = "LAPORAN PERSEDIAAN TLD"
        Dim dr As DataRow
        ' GQty1/GNilai1 carry opening plus additions (section C), Aqty1/ANilai1 hold a block
        ' subtotal, QQty/aNilai hold one source's sum, GQty/GNilai hold the reductions total, and
        ' QAkhir/NAkhir hold the closing balance.
        Dim AHarga, QAkhir, AQty, QQty, ABbq, NAkhir, aNilai, Aqty1, ANilai1, GQty, GNilai As Decimal
        Dim GQty1, GNilai1 As Decimal

        Dim sn As Short
        Dim MyCmd As MySqlCommand
        Dim MyRead As MySqlDataReader
        Try
            MyConn1.Open()
            'For BBQ
            sn = 0
            ' The opening balance comes from the bbq quantity and hrg_modal price of a stock
            ' master record; ordering by name decides which record is used, since the loop stops
            ' after one.
            StrSQL = "SELECT `msisdn`,`name`,`bbq`,`hrg_modal`,`saldo` FROM `master_sev_tld` where `branch`=@branch order by `name`"
            MyCmd = New MySqlCommand(StrSQL, MyConn1)
            MyCmd.Parameters.AddWithValue("@branch", strbranch)
            MyRead = MyCmd.ExecuteReader
            Dim aKode, aket, aket1, aType As String
            ' When the query returns no row, no A line is written and the opening totals stay at
            ' zero, so C and E then reflect only additions and reductions.
            While MyRead.Read
                sn = sn + 1
                aKode = IIf(IsDBNull(MyRead.Item("msisdn")) = True, "", MyRead.Item("msisdn"))
                aket = IIf(IsDBNull(MyRead.Item("name")) = True, "", MyRead.Item("name"))
                ' If short-circuits, so GetDecimal runs only on non-null values; the IIf calls on
                ' string columns evaluate both branches, which works because Item returns DBNull
                ' rather than throwing.
                ABbq = If(IsDBNull(MyRead.Item("bbq")) = True, 0D, MyRead.GetDecimal("bbq"))
                AHarga = If(IsDBNull(MyRead.Item("hrg_modal")) = True, 0D, MyRead.GetDecimal("hrg_modal"))
                AQty = ABbq
                ' DtSev is not cleared before this point, so the code is added only when no row
                ' already in it has the same trimmed code; the stored price in column 2 is what
                ' later prices purchases and bonuses.
                For Each dr1 As DataRow In DtSev.Rows
                    If dr1.Item(0).ToString.Trim = aKode.Trim Then
                        chk = True
                        Exit For
                    End If
                Next
                If chk = False Then
                    Dim drSev As DataRow = DtSev.NewRow
                    drSev.Item(0) = aKode
                    drSev.Item(1) = aket
                    drSev.Item(2) = AHarga
                    DtSev.Rows.Add(drSev)
                End If
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr.Item(0) = strcompany
                dr.Item(1) = strperiod
                dr.Item(2) = CboBra.Text
                dr.Item(3) = JudulLap
                dr.Item(4) = "A. SALDO AWAL TLD" & " ( " & aKode & " )"
                ' Value is quantity times unit cost: bbq 200 at hrg_modal 5,000 puts 1,000,000 in
                ' column 5 and 200 in column 6.
                dr.Item(5) = AQty * AHarga
                dr.Item(6) = AQty
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                GQty = AQty
                GNilai = AQty * AHarga
                ' GQty1/GNilai1 start at the opening balance and later receive the additions to
                ' give the available stock in section C.
                GQty1 = AQty
                GNilai1 = AQty * AHarga

                ' Exit While ends the loop after the first record, so at most one master record
                ' contributes to the opening balance.
                Exit While
            End While
            MyRead.Close()

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = ""
            ' Blank spacer and heading rows carry 1 in column 7 and leave figure columns 5 and 6
            ' unset, while figure rows never set column 7.
            dr.Item(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = "B. PENAMBAHAN"
            dr.Item(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            'Pembelian
            StrSQL = "select `trdate`,`type`,`to_MSISDN`,`Qty` from trhsrnefa where `to`='1' and `branch`=@branch " _
                    & " AND (`trdate` BETWEEN @tgl1 AND @tgl2) order by `trno`"
            ' Purchases are trhsrnefa rows with to='1' for this branch, dated from the period date
            ' up to DTPTgl2.
            MyCmd = New MySqlCommand(StrSQL, MyConn1)
            MyCmd.Parameters.AddWithValue("@branch", strbranch)
            MyCmd.Parameters.AddWithValue("@tgl1", strdate2)
            MyCmd.Parameters.AddWithValue("@tgl2", strdate3)
            MyRead = MyCmd.ExecuteReader
            QQty = 0
            aNilai = 0
            While MyRead.Read
                date1 = MyRead.GetDateTime("trdate")
                aType = IIf(IsDBNull(MyRead.Item("type")) = True, "", MyRead.Item("type"))
                aKode = IIf(IsDBNull(MyRead.Item("to_msisdn")) = True, "", MyRead.Item("to_msisdn"))
                AQty = If(IsDBNull(MyRead.Item("qty")) = True, 0D, MyRead.GetDecimal("qty"))
                ' The price is reset for each row and looked up in DtSev by trimmed to_MSISDN. A
                ' number with no DtSev row still adds its quantity but contributes zero value. For
                ' example, 50 units at a DtSev price of 4,800 add 240,000 to aNilai.
                AHarga = 0
                For Each dr1 As DataRow In DtSev.Rows
                    If aKode.Trim = dr1.Item(0).ToString.Trim Then
                        AHarga = dr1.Item(2)
                        Exit For
                    End If
                Next
                QQty = QQty + AQty
                aNilai = aNilai + (AQty * AHarga)
            End While
            MyRead.Close()
            ' Aqty1/ANilai1 start the additions subtotal here and collect purchases, then bonuses.
            Aqty1 = 0
            ANilai1 = 0
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = "   1. Pembelian ISAT"
            dr.Item(5) = aNilai
            dr.Item(6) = QQty
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            Aqty1 = Aqty1 + QQty
            ANilai1 = ANilai1 + aNilai

            'Bonus
            StrSQL = "select `trdate`,`to_MSISDN`,`Qty` from trhsrnefb where `to`='1' and `branch`=@branch " _
                    & " AND (`trdate` BETWEEN @tgl1 AND @tgl2) order by `trno`"
            ' Bonuses use the same to/branch filter, date range and DtSev pricing as purchases,
            ' but they read trhsrnefb, whose query selects no type column.
            MyCmd = New MySqlCommand(StrSQL, MyConn1)
            MyCmd.Parameters.AddWithValue("@branch", strbranch)
            MyCmd.Parameters.AddWithValue("@tgl1", strdate2)
            MyCmd.Parameters.AddWithValue("@tgl2", strdate3)
            MyRead = MyCmd.ExecuteReader
            QQty = 0
            aNilai = 0
            While MyRead.Read
                date1 = MyRead.GetDateTime("trdate")
                aKode = IIf(IsDBNull(MyRead.Item("to_msisdn")) = True, "", MyRead.Item("to_msisdn"))
                AHarga = 0
                AQty = If(IsDBNull(MyRead.Item("qty")) = True, 0D, MyRead.GetDecimal("qty"))
                AHarga = 0
                For Each dr1 As DataRow In DtSev.Rows
                    If aKode.Trim = dr1.Item(0).ToString.Trim Then
                        AHarga = dr1.Item(2)
                        Exit For
                    End If
                Next
                QQty = QQty + AQty
                aNilai = aNilai + (AQty * AHarga)
            End While
            MyRead.Close()
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = "   2. Bonus ISAT"
            dr.Item(5) = aNilai
            dr.Item(6) = QQty
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            GQty = GQty + QQty
            GNilai = GNilai + aNilai

            Aqty1 = Aqty1 + QQty
            ANilai1 = ANilai1 + aNilai

            ' Jumlah Penambahan is purchases plus bonuses, for example 240,000 + 48,000 = 288,000.
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = "      Jumlah Penambahan"
            dr.Item(5) = ANilai1
            dr.Item(6) = Aqty1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            ' Available stock is opening plus additions: with an opening of 1,000,000 and
            ' additions of 288,000, section C shows 1,288,000.
            GQty1 = GQty1 + Aqty1
            GNilai1 = GNilai1 + ANilai1

            Aqty1 = Aqty1 + Aqty1
            ANilai1 = ANilai1 + ANilai1

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = ""
            dr.Item(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = "C. SEV TLD Tersedia "
            dr.Item(5) = GNilai1
            dr.Item(6) = GQty1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            ' QAkhir/NAkhir start from the available stock and have the reductions subtracted
            ' before section E.
            QAkhir = GQty1
            NAkhir = GNilai1

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = ""
            dr.Item(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = "D. PENGURANGAN"
            dr.Item(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = " D1. Penjualan ke SDe"
            dr.Item(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            ' DtSev1 is emptied so that the D1 block totals only its own two sources; its columns
            ' are code, name, value and quantity.
            DtSev1.Rows.Clear()
            ' Sales come from trhsinefa with jenis='1', joined to master_sev_sd on branch and
            ' MSISDN for the name and unit cost. Transactions whose to_MSISDN has no master row in
            ' the branch are dropped by the inner join.
            StrSQL = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_sd` b" _
                        & " where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='1' and a.`branch`=@branch " _
                        & " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            MyCmd = New MySqlCommand(StrSQL, MyConn1)
            MyCmd.Parameters.AddWithValue("@branch", strbranch)
            MyCmd.Parameters.AddWithValue("@tgl1", strdate1)
            MyCmd.Parameters.AddWithValue("@tgl2", strdate3)
            MyRead = MyCmd.ExecuteReader
            ' DtSev is cleared here, after the reader has opened; the pricing lookups that used it
            ' are already finished.
            DtSev.Rows.Clear()
            While MyRead.Read
                date1 = MyRead.GetDateTime("trdate")
                aKode = IIf(IsDBNull(MyRead.Item("to_MSISDN")) = True, "", MyRead.Item("to_MSISDN"))
                aket1 = IIf(IsDBNull(MyRead.Item("name")) = True, "", MyRead.Item("name"))
                AQty = If(IsDBNull(MyRead.Item("qty")) = True, 0D, MyRead.GetDecimal("qty"))
                AHarga = If(IsDBNull(MyRead.Item("hrg_modal")) = True, 0D, MyRead.GetDecimal("hrg_modal"))

                ' For each row, the value is quantity times hrg_modal. It is added to the existing
                ' DtSev1 row for the same trimmed number, or it starts a new row, so each
                ' destination appears once per block.
                chk = False
                For Each dr1 As DataRow In DtSev1.Rows
                    If aKode.Trim = dr1.Item(0).ToString.Trim Then
                        dr1.Item(2) = dr1.Item(2) + (AQty * AHarga)
                        dr1.Item(3) = dr1.Item(3) + AQty
                        chk = True
                        Exit For
                    End If
                Next
                If chk = False Then
                    Dim drSev As DataRow = DtSev1.NewRow
                    drSev.Item(0) = aKode
                    drSev.Item(1) = aket1
                    drSev.Item(2) = (AQty * AHarga)
                    drSev.Item(3) = AQty
                    DtSev1.Rows.Add(drSev)
                End If
            End While
            MyRead.Close()

            ' The second D1 source is trdinvfb detail lines with topup_type='2', joined to their
            ' trhinvfa header by branch and trno and to master_sev_sd for the name; the date
            ' filter applies to the header's trdate.
            StrSQL = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_sd` c" _
                    & " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='2' AND a.`branch`=@branch " _
                    & " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            MyCmd = New MySqlCommand(StrSQL, MyConn1)
            MyCmd.Parameters.AddWithValue("@branch", strbranch)
            MyCmd.Parameters.AddWithValue("@tgl1", strdate1)
            MyCmd.Parameters.AddWithValue("@tgl2", strdate3)
            MyRead = MyCmd.ExecuteReader
            While MyRead.Read
                date1 = MyRead.GetDateTime("trdate")
                aKode = IIf(IsDBNull(MyRead.Item("to_MSISDN")) = True, "", MyRead.Item("to_MSISDN"))
                AQty = If(IsDBNull(MyRead.Item("qty")) = True, 0D, MyRead.GetDecimal("qty"))
                aket1 = IIf(IsDBNull(MyRead.Item("name")) = True, "", MyRead.Item("name"))
                ' Bayar is added as the line's value as it stands, not multiplied by Qty as
                ' hrg_modal is above. For example, a number with 10 units at hrg_modal 5,000
                ' (50,000), plus a line of 4 units with Bayar 19,000, ends with value 69,000 and
                ' quantity 14.
                AHarga = If(IsDBNull(MyRead.Item("bayar")) = True, 0D, MyRead.GetDecimal("bayar"))

                chk = False
                For Each dr1 As DataRow In DtSev1.Rows
                    If aKode.Trim = dr1.Item(0).ToString.Trim Then
                        dr1.Item(2) = dr1.Item(2) + (AHarga)
                        dr1.Item(3) = dr1.Item(3) + AQty
                        chk = True
                        Exit For
                    End If
                Next
                If chk = False Then
                    Dim drSev As DataRow = DtSev1.NewRow
                    drSev.Item(0) = aKode
                    drSev.Item(1) = aket1
                    drSev.Item(2) = AHarga
                    drSev.Item(3) = AQty
                    DtSev1.Rows.Add(drSev)
                End If
            End While
            MyRead.Close()
            Aqty1 = 0
            ANilai1 = 0
            Dim zno As Integer = 0
            ' Numbering restarts at 1 for each block and follows DtSev1 row order, which is the
            ' order numbers were first met across the two queries; the label shows the master
            ' name, not the number.
            For Each dr1 As DataRow In DtSev1.Rows
                zno += 1
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr.Item(0) = strcompany
                dr.Item(1) = strperiod
                dr.Item(2) = CboBra.Text
                dr.Item(3) = JudulLap
                dr.Item(4) = "   " & zno & ". " & dr1.Item(1)
                dr.Item(5) = dr1.Item(2)
                dr.Item(6) = dr1.Item(3)

                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                Aqty1 = Aqty1 + dr1.Item(3)
                ANilai1 = ANilai1 + dr1.Item(2)
            Next
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = "      Jumlah Penjualan SDe"
            dr.Item(5) = ANilai1
            dr.Item(6) = Aqty1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            ' GQty/GNilai are set here, not added to, so the reductions total starts from the D1
            ' subtotal alone.
            GQty = Aqty1
            GNilai = ANilai1

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = ""
            dr.Item(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = " D2. Penjualan ke SDc"
            dr.Item(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            ' D2 repeats the D1 steps with jenis='4' and topup_type='6', totalling into the
            ' emptied DtSev1 with the same per-number merge and the same hrg_modal versus Bayar
            ' valuation.
            DtSev1.Rows.Clear()
            StrSQL = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_sd` b" _
                                    & " where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='4' and a.`branch`=@branch " _
                                    & " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            MyCmd = New MySqlCommand(StrSQL, MyConn1)
            MyCmd.Parameters.AddWithValue("@branch", strbranch)
            MyCmd.Parameters.AddWithValue("@tgl1", strdate1)
            MyCmd.Parameters.AddWithValue("@tgl2", strdate3)
            MyRead = MyCmd.ExecuteReader
            DtSev.Rows.Clear()
            While MyRead.Read
                date1 = MyRead.GetDateTime("trdate")
                aKode = IIf(IsDBNull(MyRead.Item("to_MSISDN")) = True, "", MyRead.Item("to_MSISDN"))
                aket1 = IIf(IsDBNull(MyRead.Item("name")) = True, "", MyRead.Item("name"))
                AQty = If(IsDBNull(MyRead.Item("qty")) = True, 0D, MyRead.GetDecimal("qty"))
                AHarga = If(IsDBNull(MyRead.Item("hrg_modal")) = True, 0D, MyRead.GetDecimal("hrg_modal"))

                chk = False
                For Each dr1 As DataRow In DtSev1.Rows
                    If aKode.Trim = dr1.Item(0).ToString.Trim Then
                        dr1.Item(2) = dr1.Item(2) + (AQty * AHarga)
                        dr1.Item(3) = dr1.Item(3) + AQty
                        chk = True
                        Exit For
                    End If
                Next
                If chk = False Then
                    Dim drSev As DataRow = DtSev1.NewRow
                    drSev.Item(0) = aKode
                    drSev.Item(1) = aket1
                    drSev.Item(2) = (AQty * AHarga)
                    drSev.Item(3) = AQty
                    DtSev1.Rows.Add(drSev)
                End If
            End While
            MyRead.Close()

            StrSQL = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_sd` c" _
                    & " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='6' AND a.`branch`=@branch " _
                    & " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            MyCmd = New MySqlCommand(StrSQL, MyConn1)
            MyCmd.Parameters.AddWithValue("@branch", strbranch)
            MyCmd.Parameters.AddWithValue("@tgl1", strdate1)
            MyCmd.Parameters.AddWithValue("@tgl2", strdate3)
            MyRead = MyCmd.ExecuteReader
            While MyRead.Read
                date1 = MyRead.GetDateTime("trdate")
                aKode = IIf(IsDBNull(MyRead.Item("to_MSISDN")) = True, "", MyRead.Item("to_MSISDN"))
                AQty = If(IsDBNull(MyRead.Item("qty")) = True, 0D, MyRead.GetDecimal("qty"))
                aket1 = IIf(IsDBNull(MyRead.Item("name")) = True, "", MyRead.Item("name"))
                AHarga = If(IsDBNull(MyRead.Item("bayar")) = True, 0D, MyRead.GetDecimal("bayar"))

                chk = False
                For Each dr1 As DataRow In DtSev1.Rows
                    If aKode.Trim = dr1.Item(0).ToString.Trim Then
                        dr1.Item(2) = dr1.Item(2) + (AHarga)
                        dr1.Item(3) = dr1.Item(3) + AQty
                        chk = True
                        Exit For
                    End If
                Next
                If chk = False Then
                    Dim drSev As DataRow = DtSev1.NewRow
                    drSev.Item(0) = aKode
                    drSev.Item(1) = aket1
                    drSev.Item(2) = AHarga
                    drSev.Item(3) = AQty
                    DtSev1.Rows.Add(drSev)
                End If
            End While
            MyRead.Close()
            Aqty1 = 0
            ANilai1 = 0
            zno = 0
            For Each dr1 As DataRow In DtSev1.Rows
                zno += 1
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr.Item(0) = strcompany
                dr.Item(1) = strperiod
                dr.Item(2) = CboBra.Text
                dr.Item(3) = JudulLap
                dr.Item(4) = "   " & zno & ". " & dr1.Item(1)
                dr.Item(5) = dr1.Item(2)
                dr.Item(6) = dr1.Item(3)

                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                Aqty1 = Aqty1 + dr1.Item(3)
                ANilai1 = ANilai1 + dr1.Item(2)
            Next
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = "      Jumlah Penjualan SDc"
            dr.Item(5) = ANilai1
            dr.Item(6) = Aqty1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            ' Adding the D2 subtotal to D1 gives the total reductions shown as Jumlah Pengurangan
            ' SEV.
            GQty = GQty + Aqty1
            GNilai = GNilai + ANilai1

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = "      Jumlah Pengurangan SEV"
            dr.Item(5) = GNilai
            dr.Item(6) = GQty
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = ""
            dr.Item(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            ' Closing is available minus reductions: 1,288,000 available and 700,000 sold leaves
            ' 588,000. Nothing here stops either figure from going negative.
            QAkhir = QAkhir - GQty
            NAkhir = NAkhir - GNilai

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr.Item(0) = strcompany
            dr.Item(1) = strperiod
            dr.Item(2) = CboBra.Text
            dr.Item(3) = JudulLap
            dr.Item(4) = "E. SALDO AKHIR TLD"
            dr.Item(5) = NAkhir
            dr.Item(6) = QAkhir
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
        Catch ex As Exception
            ' Only the message is shown and the method then returns normally, so the caller still
            ' gets whatever rows were appended before the failure.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' This runs after normal completion and after a caught exception alike, because the Catch
        ' does not rethrow.
        MyConn1.Close()
    End Sub
End Class
