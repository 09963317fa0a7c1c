' Builds a stock report for one branch as rows appended to DSLapInventory1's DtPersediaanSev
' table. It runs a fixed sequence of MySQL queries over one connection and writes labelled lines
' in print order: opening balance (A), additions (B), available stock (C), six deduction groups
' (D1–D6) and closing balance (E). Every line carries company, period, branch text and header in
' columns 0–3, a label in 4, a rupiah amount in 5 and a quantity in 6; column 7 is 1 on spacer and
' heading lines. Two scratch tables carry state between sections: DtSev holds the unit cost taken
' from the TLD master, and DtSev1 groups one deduction section's transactions by target MSISDN.
' Running decimals carry the opening, added and deducted totals forward, so the sections depend on
' running in this order.
Imports MySql.Data.MySqlClient
Partial Public Class FrmInvPersediaanSEVPrint
    Inherits Form

    Public Sub P_TLDsev(ByVal strbranch As String)
        Dim stst As Boolean
        Dim DecHbeli, DecQty As Decimal
        Dim strsql, strdate, strdate2 As String
        Dim Tanggal1, Tanggal2 As Date
        Dim cn As New MySqlConnection
        ' The connection is built before the Try block, so an exception thrown by F_con reaches
        ' the caller instead of the message box at the end.
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Dates are passed to MySQL as yyyy-MM-dd strings, and strdate is the lower bound of every
        ' BETWEEN range below.
        strdate = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' Tanggal1 is only compared with DTPTgl1's date. That comparison chooses between the
        ' carried-over opening totals and the master row's own stock figures.
        Tanggal1 = CDate(CboPeriod.ActiveRow.Cells(1).Value)
        strdate2 = Tanggal1.ToString("yyyy-MM-dd")
        ' This overwrites the value set from Tanggal1 just above, so the upper bound of every
        ' query is DTPTgl2's date.
        strdate2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim strhead As String = "LAPORAN PERSEDIAAN TLD"
        Dim drbr, drbr1 As DataRow
        Dim Decbbq, Decbbqrp, AwalDecHarPok, AwalDecHarModal, TDecbbq, TDecHarga As Decimal
        Dim Decbbqsisa, Decbbqrpsisa, Dechbbqrpsisa As Decimal
        Dim Decbbqsisa1, Dechbbqrpsisa1, Decbbqsisa0 As Decimal
        Dim DecKurangQty, DecKurangRp As Decimal
        Dim DecQtyLimit, DecHarPokKalLimit As Decimal
        Dim asal As Int16
        Dim No As Integer
        Dim dr As DataRow
        Dim cmd As MySqlCommand
        Dim reader As MySqlDataReader
        Dim Sn, nama, namabarang As String

        Try

            cn.Open()
            Dim DecHarPokSisa As Decimal
            asal = 0
            ' Decsarp and Decsaqty are class-level values that the opening-balance line reads when
            ' the period starts before DTPTgl1. Zeroing them here means they are 0 unless
            ' P_TLDsevsa assigns them.
            Decsarp = 0 : Decsaqty = 0

            ' This is the same test as at the opening-balance line: the selected period's start
            ' lies before the chosen report start.
            If Tanggal1 < DTPTgl1.Value.Date Then
                P_TLDsevsa(strbranch)
            End If
            ' DtSev maps a trimmed MSISDN (column 0) to its name (column 1) and its unit cost
            ' after division (column 2). It is rebuilt on each run and later read by the purchase
            ' lookup and the D2 bonus lookup.
            DtSev.Rows.Clear()
            ' The ORDER BY name decides which master row comes first. That matters because the
            ' loop below leaves after a single row.
            strsql = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_tld` where `branch`=@branch order by `name`"
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            reader = cmd.ExecuteReader
            ' Only one pass of this loop ever runs because of the Exit While at its end. Any
            ' statements added inside it will therefore see only the first master row.
            While reader.Read
                asal = asal + 1
                ' IIf evaluates both arguments, but the reader's indexer returns DBNull for a NULL
                ' column instead of throwing, so a NULL MSISDN becomes an empty string.
                Sn = IIf(IsDBNull(reader("msisdn")), "", reader("msisdn"))
                nama = IIf(IsDBNull(reader("name")), "", reader("name"))
                ' If() evaluates only the branch it returns, so GetDecimal is not called on a
                ' NULL column. A NULL here therefore gives 0. The same holds for every
                ' GetDecimal read below.
                Decbbq = If(IsDBNull(reader("bbq")), 0D, reader.GetDecimal("bbq"))
                Decbbqrp = If(IsDBNull(reader("bbq_rp")), 0D, reader.GetDecimal("bbq_rp"))
                DecHarPokSisa = If(IsDBNull(reader("hrg_modal")), 0D, reader.GetDecimal("hrg_modal"))
                ' Only a positive cost is divided, so a zero or negative hrg_modal passes through
                ' unchanged. Example: hrg_modal 11000 becomes a unit cost of 10000.
                If DecHarPokSisa > 0 Then
                    DecHarPokSisa = DecHarPokSisa / 1.1
                End If
                ' AwalDecHarPok keeps this first master row's unit cost. Every D1 and D3–D6
                ' transaction is valued with it, whatever MSISDN it targets. With no master rows
                ' it stays 0, and those sections then show quantities with zero rupiah.
                AwalDecHarPok = DecHarPokSisa
                AwalDecHarModal = Decbbq

                ' stst is not reset before this scan. It starts as False because it is a local,
                ' and only one master row ever reaches this point.
                For Each drbr In DtSev.Rows
                    If drbr(0).ToString.Trim = Sn.Trim Then
                        stst = True : Exit For
                    End If
                Next

                ' Storing the MSISDN with its unit cost lets the purchase and D2 bonus rows find
                ' their cost by MSISDN.
                If stst = False Then
                    dr = DtSev.NewRow
                    dr(0) = Sn : dr(1) = nama : dr(2) = DecHarPokSisa
                    DtSev.Rows.Add(dr)

                End If
                ' The A line's label embeds the MSISDN of the master row being read.
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "A. SALDO AWAL TLD ( " & Sn & " )"
                ' When the period starts before the report start, the opening figures come from
                ' the carried-over Decsarp/Decsaqty. Otherwise they come from the master row's bbq
                ' and bbq_rp.
                If Tanggal1 < DTPTgl1.Value.Date Then
                    ' These values seed three running totals: the A line itself, the deduction
                    ' totals and the available-stock totals Decbbqsisa1/Dechbbqrpsisa1.
                    dr(5) = Decsarp : dr(6) = Decsaqty
                    DecKurangQty = Decsaqty
                    DecKurangRp = Decsarp
                    Decbbqsisa1 = Decsaqty
                    Dechbbqrpsisa1 = Decsarp
                Else
                    ' A stored bbq_rp takes priority. Only when it is zero or less is the value
                    ' computed. Example: bbq 50, bbq_rp 0 and unit cost 10000 give an opening
                    ' value of 500000.
                    If Decbbqrp > 0 Then
                        dr(5) = Decbbqrp
                        DecKurangRp = Decbbqrp
                        Dechbbqrpsisa1 = Decbbqrp
                    Else
                        dr(5) = (Decbbq * DecHarPokSisa)
                        DecKurangRp = (Decbbq * DecHarPokSisa)
                        Dechbbqrpsisa1 = (Decbbq * DecHarPokSisa)
                    End If
                    dr(6) = Decbbq
                    DecKurangQty = Decbbq
                    Decbbqsisa1 = Decbbq
                End If
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                ' Leaving here limits the opening balance and DtSev to one master row per branch.
                ' If the query returns no rows, no A line is written and every opening total stays
                ' at its default of 0.
                Exit While
            End While
            reader.Close()
            '==================================================
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            ' This is a spacer line: an empty label with column 7 set to 1, a pattern repeated for
            ' every blank and heading line below.
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "B. PENAMBAHAN" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' Purchases are the trhsrnefa rows with `to`='1' in this branch and date range. They
            ' are summed into a single line, not grouped.
            strsql = "select `trdate`,`type`,`to_MSISDN`,`Qty` from trhsrnefa where `to`='1' and `branch`=@branch " & _
               " AND (`trdate` BETWEEN @tgl1 AND @tgl2) order by `trno`"
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl1", strdate)
            cmd.Parameters.AddWithValue("@tgl2", strdate2)
            reader = cmd.ExecuteReader
            Decbbqsisa = 0 : Dechbbqrpsisa = 0
            While reader.Read
                ' A NULL trdate makes GetDateTime throw, which ends the report early through the
                ' Catch at the bottom.
                Tanggal2 = reader.GetDateTime("trdate")
                nama = IIf(IsDBNull(reader("type")), "", reader("type"))
                Sn = IIf(IsDBNull(reader("to_msisdn")), "", reader("to_msisdn"))
                Decbbqsisa0 = If(IsDBNull(reader("qty")), 0D, reader.GetDecimal("qty"))
                ' The cost is reset for each row, so a target missing from DtSev gets cost 0
                ' instead of the previous row's cost.
                DecHarPokSisa = 0
                ' The lookup compares trimmed MSISDNs against DtSev. Example: 100 units to the
                ' master MSISDN at cost 10000 add 100 units and 1000000. Then 20 units to an
                ' MSISDN not in DtSev add 20 units and 0 rupiah.
                For Each drbr In DtSev.Rows
                    If Sn.Trim = drbr(0).ToString.Trim Then
                        DecHarPokSisa = drbr(2) : Exit For
                    End If
                Next

                Decbbqsisa = Decbbqsisa + Decbbqsisa0
                Dechbbqrpsisa = Dechbbqrpsisa + (Decbbqsisa0 * DecHarPokSisa)

            End While
            reader.Close()
            ' DecQty and DecHbeli collect the additions subtotal from the purchase and bonus
            ' lines.
            DecQty = 0 : DecHbeli = 0
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "   1. Pembelian ISAT" : dr(5) = Dechbbqrpsisa : dr(6) = Decbbqsisa
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            DecQty = DecQty + Decbbqsisa
            DecHbeli = DecHbeli + Dechbbqrpsisa
            '========== Bonus
            strsql = "select `trdate`,`to_MSISDN`,`Qty` from trhsrnefb where `to`='1' and `branch`=@branch " & _
              " AND (`trdate` BETWEEN @tgl1 AND @tgl2) order by `trno`"
            ' Bonus rows use the same branch, `to`='1' and date filter, read from trhsrnefb.
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl1", strdate)
            cmd.Parameters.AddWithValue("@tgl2", strdate2)
            reader = cmd.ExecuteReader
            Decbbqsisa = 0 : Dechbbqrpsisa = 0
            While reader.Read
                Tanggal2 = reader.GetDateTime("trdate")
                Sn = IIf(IsDBNull(reader("to_msisdn")), "", reader("to_msisdn"))
                DecHarPokSisa = 0
                Decbbqsisa0 = If(IsDBNull(reader("qty")), 0D, reader.GetDecimal("qty"))
                Decbbqsisa = Decbbqsisa + Decbbqsisa0
                ' The rupiah total adds the quantity itself instead of quantity times cost. The
                ' bonus line therefore shows the same number in both columns. Example: 10 bonus
                ' units give 10 and 10.
                Dechbbqrpsisa = Dechbbqrpsisa + Decbbqsisa0
            End While
            reader.Close()
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "   2. Bonus ISAT" : dr(5) = Dechbbqrpsisa : dr(6) = Decbbqsisa
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            DecKurangQty = DecKurangQty + Decbbqsisa
            DecKurangRp = DecKurangRp + Dechbbqrpsisa
            DecQty = DecQty + Decbbqsisa
            DecHbeli = DecHbeli + Dechbbqrpsisa
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            ' The additions subtotal is the purchase line plus the bonus line in both columns.
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "      Jumlah Penambahan" : dr(5) = DecHbeli : dr(6) = DecQty
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' Available stock is the opening balance plus the additions. Example: opening 50 /
            ' 500000, purchase 100 / 1000000 and bonus 10 / 10 give 160 units and 1500010.
            Decbbqsisa1 = Decbbqsisa1 + DecQty
            Dechbbqrpsisa1 = Dechbbqrpsisa1 + DecHbeli
            DecQty = DecQty + DecQty
            DecHbeli = DecHbeli + DecHbeli

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "C. SEV TLD Tersedia " : dr(5) = Dechbbqrpsisa1 : dr(6) = Decbbqsisa1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' The C totals are the starting point for the closing balance, from which the combined
            ' D deductions are subtracted at the end.
            TDecbbq = Decbbqsisa1
            TDecHarga = Dechbbqrpsisa1
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "D. PENGURANGAN" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            '========== Penjualan to TLD
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = " D1. Penjualan ke TLD" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            ' DtSev1 groups one section's transactions: column 0 MSISDN, 1 name, 2 rupiah, 3
            ' quantity. It is cleared before each D section so the groups do not carry over.
            DtSev1.Rows.Clear()
            ' D1 joins invoice headers to their detail rows and the TLD master, keeping details
            ' with topup_type '7'. The inner join drops any detail whose target MSISDN is not in
            ' this branch's TLD master.
            strsql = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_tld` c where " & _
         " a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='7' AND a.`branch`=@branch " & _
                " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl1", strdate)
            cmd.Parameters.AddWithValue("@tgl2", strdate2)
            reader = cmd.ExecuteReader
            ' Each detail adds quantity times AwalDecHarPok to its group, not a cost looked up per
            ' target.
            While reader.Read
                Tanggal2 = reader.GetDateTime("trdate")
                Sn = IIf(IsDBNull(reader("to_MSISDN")), "", reader("to_MSISDN"))
                Decbbq = If(IsDBNull(reader("qty")), 0D, reader.GetDecimal("qty"))
                namabarang = IIf(IsDBNull(reader("name")), "", reader("name"))
                DecHarPokSisa = AwalDecHarPok
                stst = False
                ' The first occurrence of an MSISDN creates a group and later ones add to it, so
                ' groups keep their order of first appearance by trno. Example: 5 and then 3 units
                ' to one MSISDN at cost 10000 give a single line of 8 units and 80000.
                For Each drbr In DtSev1.Rows
                    If Sn.Trim = drbr(0).ToString.Trim Then
                        drbr(2) += Decbbq * DecHarPokSisa
                        drbr(3) += Decbbq
                        stst = True : Exit For
                    End If
                Next
                If stst = False Then
                    dr = DtSev1.NewRow
                    dr(0) = Sn : dr(1) = namabarang : dr(2) = Decbbq * DecHarPokSisa : dr(3) = Decbbq
                    DtSev1.Rows.Add(dr)
                End If
            End While
            reader.Close()
            DecQty = 0 : DecHbeli = 0 : No = 0
            ' Each group prints as one numbered line with its name. DecQty and DecHbeli restart at
            ' 0 and collect the D1 section total.
            For Each drbr1 In DtSev1.Rows
                No = No + 1
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "   " & No & ". " & drbr1(1) : dr(5) = drbr1(2) : dr(6) = drbr1(3)
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                DecQty = DecQty + drbr1(3) : DecHbeli = DecHbeli + drbr1(2)
            Next
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "      Jumlah Penjualan TLD" : dr(5) = DecHbeli : dr(6) = DecQty
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' The deduction totals start over here from the D1 sums, and D2 to D6 add to them. The
            ' later Jumlah Pengurangan line is therefore the six section totals together.
            DecKurangQty = DecQty : DecKurangRp = DecHbeli
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            '========== Mutasi To TLD

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = " D2. Mutasi ke TLD" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            DtSev1.Rows.Clear()
            ' The first part of D2 reads trhsinefb rows with jenis '2', joined to the TLD master
            ' on produk. Each row adds its rp to the group's rupiah and nothing to its quantity.
            strsql = "select a.`trno`,a.`trdate`,a.`produk`,b.`name`,a.`rp` from `trhsinefb` a,`master_sev_tld` b where a.`branch`=b.`branch` and a.`produk`=b.`MSISDN` and a.`jenis`='2' and a.`branch`=@branch " & _
                " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"

            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl1", strdate)
            cmd.Parameters.AddWithValue("@tgl2", strdate2)
            reader = cmd.ExecuteReader
            While reader.Read
                Tanggal2 = reader.GetDateTime("trdate")
                Sn = IIf(IsDBNull(reader("produk")), "", reader("produk"))
                namabarang = IIf(IsDBNull(reader("name")), "", reader("name"))
                Decbbqrp = If(IsDBNull(reader("rp")), 0D, reader.GetDecimal("rp"))
                DecHarPokSisa = AwalDecHarPok
                stst = False
                For Each drbr In DtSev1.Rows
                    If Sn.Trim = drbr(0).ToString.Trim Then
                        drbr(2) += Decbbqrp
                        drbr(3) += 0
                        stst = True : Exit For
                    End If
                Next
                If stst = False Then
                    dr = DtSev1.NewRow
                    dr(0) = Sn : dr(1) = namabarang : dr(2) = Decbbqrp : dr(3) = 0
                    DtSev1.Rows.Add(dr)
                End If
            End While
            reader.Close()
            ' The second part of D2 reads the `to`='1' rows of trhsrnefb joined to the TLD master.
            ' Its results go into the same DtSev1 groups, because the table is not cleared between
            ' the two queries.
            strsql = "select a.`trdate`,a.`to_MSISDN`,b.`name`,a.`Qty` from trhsrnefb  a,`master_sev_tld` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`to`='1' and a.`branch`=@branch " & _
              " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl1", strdate)
            cmd.Parameters.AddWithValue("@tgl2", strdate2)
            reader = cmd.ExecuteReader
            Decbbqsisa = 0 : Dechbbqrpsisa = 0
            While reader.Read
                Tanggal2 = reader.GetDateTime("trdate")
                Sn = IIf(IsDBNull(reader("to_msisdn")), "", reader("to_msisdn"))
                namabarang = IIf(IsDBNull(reader("name")), "", reader("name"))
                Decbbqsisa0 = If(IsDBNull(reader("qty")), 0D, reader.GetDecimal("qty"))
                ' The cost is reset for each row, so an MSISDN missing from DtSev gets cost 0
                ' rather than the previous row's cost.
                DecHarPokSisa = 0
                For Each drbr In DtSev.Rows
                    If Sn.Trim = drbr(0).ToString.Trim Then
                        DecHarPokSisa = drbr(2) : Exit For
                    End If
                Next
                DecHarPokKalLimit = 0 : DecQtyLimit = 0
                ' The amount added to the group is qty minus qty times the DtSev cost. Example: 10
                ' units with no DtSev match add 10. Ten units at cost 10000 add 10 − 100000 =
                ' −99990.
                DecHarPokKalLimit = Decbbqsisa0 * DecHarPokSisa
                DecQtyLimit = Decbbqsisa0 - DecHarPokKalLimit
                stst = False
                For Each drbr In DtSev1.Rows
                    If Sn.Trim = drbr(0).ToString.Trim Then
                        drbr(2) += DecQtyLimit
                        drbr(3) += 0
                        stst = True : Exit For
                    End If
                Next
                If stst = False Then
                    dr = DtSev1.NewRow
                    dr(0) = Sn : dr(1) = namabarang : dr(2) = DecQtyLimit : dr(3) = 0
                    DtSev1.Rows.Add(dr)
                End If
            End While
            reader.Close()

            Decbbqrpsisa = 0 : Decbbqsisa = 0 : No = 0
            ' From here on the two totals swap roles. Decbbqsisa sums rupiah (column 2) and
            ' Decbbqrpsisa sums quantity (column 3), which is why the Jumlah line writes them in
            ' that order.
            For Each drbr1 In DtSev1.Rows
                No = No + 1
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "   " & No & ". " & drbr1(1) : dr(5) = drbr1(2) : dr(6) = drbr1(3)
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                Decbbqrpsisa = Decbbqrpsisa + drbr1(3) : Decbbqsisa = Decbbqsisa + drbr1(2)
            Next
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "      Jumlah Mutasi TLD" : dr(5) = Decbbqsisa : dr(6) = Decbbqrpsisa
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' The quantity deduction adds Decbbqrpsisa and the rupiah deduction adds Decbbqsisa,
            ' following the swap above.
            DecKurangQty = DecKurangQty + Decbbqrpsisa : DecKurangRp = DecKurangRp + Decbbqsisa
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = " D3. Penjualan ke SDe" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' D3 uses the same invoice join as D1, but against the SD master with topup_type '2'.
            strsql = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_sd` c where " & _
      " a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='2' AND a.`branch`=@branch " & _
             " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl1", strdate)
            cmd.Parameters.AddWithValue("@tgl2", strdate2)
            reader = cmd.ExecuteReader
            ' DtSev1 is cleared before the first Read, so the D3 groups start empty even though
            ' the query has already run.
            DtSev1.Rows.Clear()

            While reader.Read
                Tanggal2 = reader.GetDateTime("trdate")
                Sn = IIf(IsDBNull(reader("to_MSISDN")), "", reader("to_MSISDN"))
                Decbbq = If(IsDBNull(reader("qty")), 0D, reader.GetDecimal("qty"))
                namabarang = IIf(IsDBNull(reader("name")), "", reader("name"))
                ' D3 values each unit at AwalDecHarPok, the first TLD master's unit cost, although
                ' the rows are matched against the SD master.
                DecHarPokSisa = AwalDecHarPok
                stst = False
                For Each drbr In DtSev1.Rows
                    If Sn.Trim = drbr(0).ToString.Trim Then
                        drbr(2) += Decbbq * DecHarPokSisa
                        drbr(3) += Decbbq
                        stst = True : Exit For
                    End If
                Next
                If stst = False Then
                    dr = DtSev1.NewRow
                    dr(0) = Sn : dr(1) = namabarang : dr(2) = Decbbq * DecHarPokSisa : dr(3) = Decbbq
                    DtSev1.Rows.Add(dr)
                End If
            End While
            reader.Close()
            ' The totals are reset per section. The same swap holds: Decbbqsisa is rupiah and
            ' Decbbqrpsisa is quantity.
            Decbbqrpsisa = 0 : Decbbqsisa = 0 : No = 0
            For Each drbr1 In DtSev1.Rows
                No = No + 1
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "   " & No & ". " & drbr1(1) : dr(5) = drbr1(2) : dr(6) = drbr1(3)
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                Decbbqrpsisa = Decbbqrpsisa + drbr1(3) : Decbbqsisa = Decbbqsisa + drbr1(2)
            Next
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "      Jumlah Penjualan SDe" : dr(5) = Decbbqsisa : dr(6) = Decbbqrpsisa
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' D3's totals join the running deduction totals carried from D1 and D2.
            DecKurangQty = DecKurangQty + Decbbqrpsisa
            DecKurangRp = DecKurangRp + Decbbqsisa
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            '============ mutasi ke sd
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = " D4. Mutasi ke SDe" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            DtSev1.Rows.Clear()
            ' D4 reads trhsinefa rows with jenis '1', joined to the SD master on to_MSISDN. Each
            ' unit is valued at AwalDecHarPok, as in D1 and D3.
            strsql = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_sd` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='1' and a.`branch`=@branch " & _
                " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl1", strdate)
            cmd.Parameters.AddWithValue("@tgl2", strdate2)
            reader = cmd.ExecuteReader
            While reader.Read
                Tanggal2 = reader.GetDateTime("trdate")
                Sn = IIf(IsDBNull(reader("to_MSISDN")), "", reader("to_MSISDN"))
                namabarang = IIf(IsDBNull(reader("name")), "", reader("name"))
                Decbbq = If(IsDBNull(reader("qty")), 0D, reader.GetDecimal("qty"))
                DecHarPokSisa = AwalDecHarPok
                stst = False
                ' drbr1 serves as the scan variable here and again in the printing loop below.
                ' Each For Each reassigns it, so no value carries between the two loops.
                For Each drbr1 In DtSev1.Rows
                    If Sn.Trim = drbr1(0).ToString.Trim Then
                        drbr1(2) += Decbbq * DecHarPokSisa
                        drbr1(3) += Decbbq
                        stst = True : Exit For
                    End If
                Next

                If stst = False Then
                    dr = DtSev1.NewRow
                    dr(0) = Sn : dr(1) = namabarang : dr(2) = Decbbq * DecHarPokSisa : dr(3) = Decbbq
                    DtSev1.Rows.Add(dr)
                End If

            End While
            reader.Close()

            ' D4's section total starts at 0, with the same rupiah/quantity swap as in D2 and D3.
            Decbbqrpsisa = 0 : Decbbqsisa = 0 : No = 0
            For Each drbr1 In DtSev1.Rows
                No = No + 1
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "   " & No & ". " & drbr1(1) : dr(5) = drbr1(2) : dr(6) = drbr1(3)
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                Decbbqrpsisa = Decbbqrpsisa + drbr1(3) : Decbbqsisa = Decbbqsisa + drbr1(2)
            Next
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "      Jumlah Mutasi SDe" : dr(5) = Decbbqsisa : dr(6) = Decbbqrpsisa
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' D4's totals add to the running deductions.
            DecKurangQty = DecKurangQty + Decbbqrpsisa : DecKurangRp = DecKurangRp + Decbbqsisa

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            '====== Pengurangan SD C
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = " D5. Penjualan ke SDc" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            DtSev1.Rows.Clear()
            ' D5 uses the invoice join against the SD master with topup_type '1', grouped and
            ' valued the same way as D3.
            strsql = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_sd` c where " & _
          " a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='1' AND a.`branch`=@branch " & _
                 " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl1", strdate)
            cmd.Parameters.AddWithValue("@tgl2", strdate2)
            reader = cmd.ExecuteReader

            While reader.Read
                Tanggal2 = reader.GetDateTime("trdate")
                Sn = IIf(IsDBNull(reader("to_MSISDN")), "", reader("to_MSISDN"))
                Decbbq = If(IsDBNull(reader("qty")), 0D, reader.GetDecimal("qty"))
                namabarang = IIf(IsDBNull(reader("name")), "", reader("name"))
                DecHarPokSisa = AwalDecHarPok
                stst = False
                For Each drbr1 In DtSev1.Rows
                    If Sn.Trim = drbr1(0).ToString.Trim Then
                        drbr1(2) += Decbbq * DecHarPokSisa
                        drbr1(3) += Decbbq
                        stst = True : Exit For
                    End If
                Next
                If stst = False Then
                    dr = DtSev1.NewRow
                    dr(0) = Sn : dr(1) = namabarang : dr(2) = Decbbq * DecHarPokSisa : dr(3) = Decbbq
                    DtSev1.Rows.Add(dr)
                End If
            End While
            reader.Close()

            ' D5's section total starts at 0. Decbbqsisa again sums rupiah and Decbbqrpsisa sums
            ' quantity.
            Decbbqrpsisa = 0 : Decbbqsisa = 0 : No = 0
            For Each drbr1 In DtSev1.Rows
                No = No + 1
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "   " & No & ". " & drbr1(1) : dr(5) = drbr1(2) : dr(6) = drbr1(3)
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                Decbbqrpsisa = Decbbqrpsisa + drbr1(3) : Decbbqsisa = Decbbqsisa + drbr1(2)
            Next
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "      Jumlah Penjualan SDc" : dr(5) = Decbbqsisa : dr(6) = Decbbqrpsisa
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            DecKurangQty = DecKurangQty + Decbbqrpsisa : DecKurangRp = DecKurangRp + Decbbqsisa

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = " D6. Mutasi ke SDc" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            DtSev1.Rows.Clear()
            ' D6 reads trhsinefa rows with jenis '4', joined to the SD master. It is grouped and
            ' valued exactly like D4.
            strsql = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_sd` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='4' and a.`branch`=@branch " & _
                " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl1", strdate)
            cmd.Parameters.AddWithValue("@tgl2", strdate2)
            reader = cmd.ExecuteReader
            While reader.Read
                Tanggal2 = reader.GetDateTime("trdate")
                Sn = IIf(IsDBNull(reader("to_MSISDN")), "", reader("to_MSISDN"))
                namabarang = IIf(IsDBNull(reader("name")), "", reader("name"))
                Decbbq = If(IsDBNull(reader("qty")), 0D, reader.GetDecimal("qty"))
                DecHarPokSisa = AwalDecHarPok
                stst = False
                For Each drbr1 In DtSev1.Rows
                    If Sn.Trim = drbr1(0).ToString.Trim Then
                        drbr1(2) += Decbbq * DecHarPokSisa
                        drbr1(3) += Decbbq
                        stst = True : Exit For
                    End If
                Next
                If stst = False Then
                    dr = DtSev1.NewRow
                    dr(0) = Sn : dr(1) = namabarang : dr(2) = Decbbq * DecHarPokSisa : dr(3) = Decbbq
                    DtSev1.Rows.Add(dr)
                End If
            End While
            reader.Close()
            ' D6's section total starts at 0, with the same swap.
            Decbbqrpsisa = 0 : Decbbqsisa = 0 : No = 0
            For Each drbr1 In DtSev1.Rows
                No = No + 1
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "   " & No & ". " & drbr1(1) : dr(5) = drbr1(2) : dr(6) = drbr1(3)
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                Decbbqrpsisa = Decbbqrpsisa + drbr1(3) : Decbbqsisa = Decbbqsisa + drbr1(2)
            Next
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "      Jumlah Mutasi SDc" : dr(5) = Decbbqsisa : dr(6) = Decbbqrpsisa
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            DecKurangQty = DecKurangQty + Decbbqrpsisa : DecKurangRp = DecKurangRp + Decbbqsisa
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            ' Total deductions are the D1–D6 section totals summed in both columns.
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "      Jumlah Pengurangan SEV" : dr(5) = DecKurangRp : dr(6) = DecKurangQty
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "" : dr(7) = 1
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' The closing balance is available stock (C) minus total deductions. Example: 160
            ' units / 1500010 minus 150 units / 1500000 leaves 10 units / 10.
            TDecbbq = TDecbbq - DecKurangQty : TDecHarga = TDecHarga - DecKurangRp
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany : dr(1) = strperiod : dr(2) = CboBra.Text : dr(3) = strhead : dr(4) = "E. SALDO AKHIR TLD"
            ' When no units remain, leftover rupiah is zeroed so the closing line reads 0 / 0.
            ' Example: 160 − 160 units with 10 rupiah remaining prints 0 and 0.
            If TDecbbq = 0 Then
                TDecHarga = 0
            End If
            dr(5) = TDecHarga : dr(6) = TDecbbq
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
        Catch ex As Exception
            ' Any error after the connection opens is shown and swallowed. Lines already appended
            ' to DtPersediaanSev stay there, so a partial report remains in the dataset.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' This runs after both normal completion and a caught exception, because the Catch does
        ' not rethrow.
        cn.Close()

    End Sub

End Class
