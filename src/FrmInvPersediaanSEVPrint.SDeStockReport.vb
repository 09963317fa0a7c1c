' Builds a stock movement report for one SDe number in one branch and appends its rows to the
' DtPersediaanSev table of DSLapInventory1. It reads a master record and then a series of
' transaction queries over one MySQL connection, each bound to the same branch and number. The
' rows follow a fixed order: opening balance (A), additions (B), stock available (C), reductions
' grouped by destination (D1 to D8) and closing balance (E). Running totals carried from block to
' block tie these sections together. Quantities are valued at one adjusted cost taken from the
' master row. Along the way the code reads form controls and module-level values, and rewrites the
' scratch tables DtSev and DtSev1.
Imports MySql.Data.MySqlClient
Partial Public Class FrmInvPersediaanSEVPrint
    Inherits Form

    ''' <summary>
    ''' Every query binds strbranch and strmsisdnx, and strmsisdnnm appears only in the
    ''' opening-balance label. The method appends rows to DtPersediaanSev and does not clear that
    ''' table, so repeated calls stack one section per number, each tagged with strmsisdnx in column
    ''' 8. Value rows put rupiah in column 5 and quantity in column 6. Label-only rows (headings and
    ''' blank spacers) set column 7 to 1 and leave the value columns unset.
    ''' </summary>
    Sub P_SDesev(ByVal strbranch As String, ByVal strmsisdnx As String, ByVal strmsisdnnm As String)
        Dim Drinv As DataRow

        Dim Sqlconx As New MySqlConnection

        Dim DtTgl2 As DateTime
        Dim Tgl1, Tgl2, Tgl3 As String

        Dim sSql, strperiodsa As String

        Dim TotSev_all, TotSevRp_all, SldakhirTpkRp, SldakhirTpkQty, SldakhirSevRp, SldakhirSevQty As Decimal
        Dim totsa, totrp As Decimal, nindex As Integer

        Dim DrNew As DataRow
        Dim Sqlcmd As MySqlCommand
        Dim Sqlrd As MySqlDataReader

        Dim strbarcodecode, strtype, strname, strmsisdn, strmsisdnsa, strsevnm As String
        Dim decqty, dechrg75, dechrg25, dechrg, dech, dech2, decKwQty, decbbq_rp As Decimal
        Dim Decbbqrp As Decimal
        Dim strtype_cust As String
        Dim DtTrno As Date
        Dim IntNo As Short, j As Boolean
        Dim decrp As Decimal
        Dim strbarcode1 As String

        Dim JTotalrp1, JTotQty1 As Decimal

        Dim Drsup, DrTPK, drcabang As DataRow

        ' F_con builds the connection from the module's server, user, password and main database
        ' settings. It is opened inside the Try, and it is closed after the Try so that the close
        ' also runs when an error was shown.
        Sqlconx = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        ' Tgl1 and Tgl3 are the report range, formatted as yyyyMMdd. Every transaction query below
        ' splices them into a BETWEEN clause, so both end dates are included.
        Tgl1 = Format(DTPTgl1.Value, "yyyyMMdd")
        ' DtTgl2 comes from cell 1 of the active period row and is only compared with the start
        ' date. This read sits outside the Try, so a failure here is not caught by the message box
        ' at the end.
        DtTgl2 = CboPeriod.ActiveRow.Cells(1).Value
        Tgl2 = Format(DtTgl2, "yyyyMMdd")
        Tgl3 = Format(DTPTgl2.Value, "yyyyMMdd")

        ' This title goes into column 3 of every row this method adds.
        strperiodsa = "LAPORAN PERSEDIAAN SDe "

        Try


            Sqlconx.Open()


            ' These totals start from zero on each call. Decsarp and Decsaqty are also zeroed
            ' here, so that the opening-balance call below starts from a known value.
            totsa = 0
            totrp = 0
            IntNo = 0
            Decbbqrp = 0
            Decsarp = 0
            Decsaqty = 0

            Dim decselisih, decselisihQty As Decimal
            ' When the chosen period date falls before the range start, P_SDesevsa runs first. The
            ' opening row then takes its figures from Decsarp and Decsaqty, holding whatever that
            ' call leaves in them, instead of from the master record.
            If DtTgl2 < DTPTgl1.Value.Date Then
                P_SDesevsa(strbranch, strmsisdnx, strmsisdnnm)
            End If

            ' DtSev is rebuilt for this number on each call. Its column 2 holds the adjusted cost,
            ' and section D4 looks that cost up later.
            DtSev.Rows.Clear()
            ' The master query is filtered by branch and number only, with no date range. It
            ' supplies the stock count (bbq), the stock value (bbq_rp) and the cost (hrg_modal).
            sSql = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_sd` where `branch`=@branch and `msisdn`=@msisdn order by `name`"

            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader

            ' The loop ends with Exit While, so only the first master row is used. If the number
            ' has no master row, no opening row is added and Decbbqrp stays 0, which prices every
            ' later line at zero.
            While Sqlrd.Read
                IntNo = IntNo + 1
                strmsisdn = IIf(IsDBNull(Sqlrd("msisdn")) = True, "", Sqlrd("msisdn"))
                strsevnm = IIf(IsDBNull(Sqlrd("name")) = True, "", Sqlrd("name"))

                decKwQty = If(IsDBNull(Sqlrd("bbq")), 0D, Sqlrd.GetDecimal("bbq"))
                decbbq_rp = If(IsDBNull(Sqlrd("bbq_rp")), 0D, Sqlrd.GetDecimal("bbq_rp"))
                dechrg = If(IsDBNull(Sqlrd("hrg_modal")), 0D, Sqlrd.GetDecimal("hrg_modal"))

                ' Positive costs are divided by 1.1; for example, an hrg_modal of 110 becomes 100.
                ' Zero, negative or NULL costs are left as they are, and NULL becomes 0 on the
                ' line above.
                If dechrg > 0 Then
                    dechrg = dechrg / 1.1
                End If
                ' Decbbqrp is the single unit price used by the purchase, transfer-in and every D
                ' section except the merged lines in D4. A change here changes how all of those
                ' rupiah figures are valued.
                Decbbqrp = dechrg
                dech2 = decKwQty

                ' j is a fresh local that starts False, and this loop body runs at most once per
                ' call. In practice DtSev gets exactly one row when a master row exists.
                For Each Drsup In DtSev.Rows
                    If Drsup.Item(0).ToString.Trim = strmsisdn.Trim Then
                        j = True
                        Exit For
                    End If
                Next
                If j = False Then
                    Dim drSev As DataRow = DtSev.NewRow
                    drSev.Item(0) = strmsisdn
                    drSev.Item(1) = strsevnm
                    drSev.Item(2) = dechrg
                    DtSev.Rows.Add(drSev)
                End If

                DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                With DrNew
                    .Item(0) = strcompany
                    .Item(1) = strperiod
                    .Item(2) = CboBra.Text
                    .Item(3) = strperiodsa
                    .Item(4) = "A. SALDO AWAL SDe ( " & strmsisdnnm & " - " & strmsisdn & " )"

                    ' This is the same date test as above. When it holds, the opening figures come
                    ' from the earlier P_SDesevsa call; otherwise they come from the master
                    ' record.
                    If DtTgl2 < DTPTgl1.Value.Date Then


                        .Item(5) = Decsarp
                        .Item(6) = Decsaqty

                        SldakhirSevQty = Decsaqty
                        SldakhirSevRp = Decsarp
                        totsa = Decsaqty
                        totrp = Decsarp
                    Else

                        ' A stored stock value wins when it is positive. Otherwise the value is
                        ' count times adjusted cost; for example, bbq 40 at cost 100 gives 4000.
                        ' totsa and totrp start the running "available" totals here.
                        If decbbq_rp > 0 Then


                            .Item(5) = decbbq_rp
                            SldakhirSevRp = decbbq_rp
                            totrp = decbbq_rp

                        Else

                            .Item(5) = dech2 * dechrg
                            SldakhirSevRp = dech2 * dechrg
                            totrp = dech2 * dechrg
                        End If


                        .Item(6) = dech2
                        SldakhirSevQty = dech2
                        totsa = dech2

                    End If



                    .Item(8) = strmsisdnx
                End With
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

                Exit While
            End While

            Sqlrd.Close()

            ' This is a blank spacer row: empty label and column 7 set to 1. The same pattern
            ' comes before each heading below.
            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = ""
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)
            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "B. PENAMBAHAN"
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            'select pembelian
            sSql = "select `trdate`,`type`,`to_MSISDN`,`Qty` from trhsrnefa where `to`='2' and `branch`=@branch and `to_msisdn`=@msisdn AND (`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by `trno`"


            ' This is the purchase query: trhsrnefa rows with `to`='2' that arrive at this number
            ' within the date range. The dates are spliced into the SQL text; only the branch and
            ' the number are parameters.
            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader
            decqty = 0
            decrp = 0
            dechrg75 = 0
            dechrg25 = 0

            ' Purchases are summed per call rather than per row. For example, lines of 10 and 30
            ' units at Decbbqrp 100 give decqty 40 and decrp 4000. The trdate and type values read
            ' here do not affect the totals.
            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")
                strtype = IIf(IsDBNull(Sqlrd("type")) = True, "", Sqlrd("type"))
                strmsisdnsa = IIf(IsDBNull(Sqlrd("to_msisdn")) = True, "", Sqlrd("to_msisdn"))
                strmsisdn = strmsisdnsa

                dech2 = If(IsDBNull(Sqlrd("qty")), 0D, Sqlrd.GetDecimal("qty"))
                dech = Decbbqrp

                decqty = decqty + dech2
                decrp = decrp + (dech2 * dech)
            End While

            Sqlrd.Close()
            ' JTotalrp1 collects the addition quantities and JTotQty1 collects the addition rupiah
            ' values. The subtotal row below swaps them back, so column 5 stays rupiah and column
            ' 6 stays quantity.
            JTotalrp1 = 0
            JTotQty1 = 0

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "   1. Pembelian "

                .Item(5) = decrp
                .Item(6) = decqty
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)
            JTotalrp1 = JTotalrp1 + decqty
            JTotQty1 = JTotQty1 + decrp
            ' These are reset so that the transfer-in loop sums only its own rows.
            decqty = 0
            decrp = 0


            'select Mutasiterima
            sSql = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,a.`Qty` from `trhsinefa` a where a.`branch`=a.`branch1` and (a.`jenis`='1' or a.`jenis`='3') and a.`branch`=@branch and a.`to_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by a.`trno`"


            ' Transfers in are trhsinefa rows inside one branch (branch equals branch1), with
            ' jenis 1 or 3, arriving at this number. They are valued at Decbbqrp just like
            ' purchases.
            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader

            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")
                strbarcode1 = IIf(IsDBNull(Sqlrd("to_MSISDN")) = True, "", Sqlrd("to_MSISDN"))
                strmsisdn = strbarcode1
                dech2 = If(IsDBNull(Sqlrd("qty")), 0D, Sqlrd.GetDecimal("qty"))
                dech = Decbbqrp

                decqty = decqty + dech2
                decrp = decrp + (dech2 * dech)
            End While

            Sqlrd.Close()


            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "   2. Terima Mutasi"
                .Item(5) = decrp
                .Item(6) = decqty
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            JTotalrp1 = JTotalrp1 + decqty
            JTotQty1 = JTotQty1 + decrp

            'select Bonus
            sSql = "select `trdate`,`to_MSISDN`,`Qty` from trhsrnefb where `to`='2' and `branch`=@branch AND `to_msisdn`=@msisdn AND (`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by `trno`"

            ' Bonus lines come from trhsrnefb with `to`='2' into this number. Section D4 below
            ' reads the same rows again through a join with master_sev_sd.
            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader
            decqty = 0
            decrp = 0

            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(Sqlrd("to_msisdn")) = True, "", Sqlrd("to_msisdn"))
                dech = 0
                dech2 = If(IsDBNull(Sqlrd("qty")), 0D, Sqlrd.GetDecimal("qty"))

                decqty = decqty + dech2


                ' Bonus lines add their raw quantity to decrp as well as to decqty. So 200 bonus
                ' units put 200 in both the rupiah column and the quantity column of the bonus
                ' row.
                decrp = decrp + dech2

            End While

            Sqlrd.Close()


            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "   3. Bonus ISAT"
                .Item(5) = decrp
                .Item(6) = decqty
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            SldakhirSevQty = SldakhirSevQty + decqty
            SldakhirSevRp = SldakhirSevRp + decrp
            JTotalrp1 = JTotalrp1 + decqty
            JTotQty1 = JTotQty1 + decrp

            ' Column 5 gets JTotQty1, the rupiah sum of the three additions, and column 6 gets
            ' JTotalrp1, their quantity sum. For example, purchases 4000/40, transfers 1000/10 and
            ' bonus 200/200 give 5200 and 250.
            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "      Jumlah Penambahan"
                .Item(5) = JTotQty1
                .Item(6) = JTotalrp1

                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            ' Available stock equals the opening figures plus the additions. With an opening of 20
            ' units and 2000 rupiah and the additions above, totsa becomes 270 and totrp becomes
            ' 7200. Row C shows these figures, and they seed the closing balance.
            totsa = totsa + JTotalrp1
            totrp = totrp + JTotQty1
            JTotalrp1 = JTotalrp1 + JTotalrp1
            JTotQty1 = JTotQty1 + JTotQty1


            Drinv = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With Drinv
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = ""
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(Drinv)

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "C. SEV SDe Tersedia "
                .Item(5) = totrp
                .Item(6) = totsa
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            ' The closing-balance pair starts from the available totals. Each reduction section
            ' later increases TotSev_all and TotSevRp_all, and both are subtracted from this pair
            ' at the end.
            SldakhirTpkQty = totsa
            SldakhirTpkRp = totrp

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = ""
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "D. PENGURANGAN"
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = " D1. Penjualan ke SDc"
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            ' DtSev1 is a scratch table reused by each D section. Column 0 holds the destination
            ' number, 1 the display name, 2 the rupiah total and 3 the quantity total. It is
            ' cleared before each section so that lines never carry over.
            DtSev1.Clear()

            sSql = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_sd` c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='6' AND a.`branch`=@branch AND b.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by a.`trno`"

            ' D1 joins the sale header, the sale detail and master_sev_sd to get the buyer's name.
            ' It takes only detail lines with topup_type '6' sent from this number within the
            ' range.
            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.CommandTimeout = 10000000
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader

            ' Lines are grouped by destination number, compared after trimming. A repeat number
            ' adds to its row, and a new number starts a row named from the join. For example, two
            ' lines of 5 and 7 units to one number at Decbbqrp 100 make a single row of 1200
            ' rupiah and 12 units.
            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(Sqlrd("to_MSISDN")) = True, "", Sqlrd("to_MSISDN"))
                decqty = If(IsDBNull(Sqlrd("qty")), 0D, Sqlrd.GetDecimal("qty"))
                strtype_cust = IIf(IsDBNull(Sqlrd("name")) = True, "", Sqlrd("name"))
                dech = Decbbqrp
                j = False
                For Each Drsup In DtSev1.Rows

                    If strmsisdn.Trim = Drsup.Item(0).ToString.Trim Then

                        Drsup(2) = Drsup(2) + (decqty * dech)
                        Drsup(3) = Drsup(3) + decqty
                        j = True
                        Exit For

                    End If
                Next
                If j = False Then

                    Dim drCust As DataRow = DtSev1.NewRow
                    drCust.Item(0) = strmsisdn
                    drCust.Item(1) = strtype_cust
                    drCust.Item(2) = (decqty * dech)
                    drCust.Item(3) = decqty
                    DtSev1.Rows.Add(drCust)

                End If
            End While
            Sqlrd.Close()
            decqty = 0
            decrp = 0

            nindex = 0
            ' Each grouped destination becomes one numbered row, in first-seen order. Note the
            ' variable roles: decrp sums column 3 (quantities) and decqty sums column 2 (rupiah).
            For Each drsup In DtSev1.Rows
                nindex = nindex + 1

                DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                With DrNew
                    .Item(0) = strcompany
                    .Item(1) = strperiod
                    .Item(2) = CboBra.Text
                    .Item(3) = strperiodsa
                    .Item(4) = "   " & nindex & ". " & drsup(1)
                    .Item(5) = drsup(2)
                    .Item(6) = drsup(3)

                    .Item(8) = strmsisdnx
                End With
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

                decrp = decrp + drsup(3)
                decqty = decqty + drsup(2)

            Next

            ' Because of the swapped roles above, decqty holds the rupiah sum and goes to column
            ' 5, while decrp holds the quantity sum and goes to column 6.
            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "      Jumlah Penjualan SDc"
                .Item(5) = decqty
                .Item(6) = decrp
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            ' This first reduction section assigns rather than adds. From here on, TotSev_all
            ' accumulates quantities and TotSevRp_all accumulates rupiah across D1 to D8.
            TotSev_all = decrp
            TotSevRp_all = decqty

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = ""
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = " D2. Mutasi ke SDc"
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            sSql = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_sd` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='5' and a.`branch`=@branch AND a.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by a.`trno`"

            ' D2 covers trhsinefa transfers with jenis '5' from this number to numbers listed in
            ' master_sev_sd, named from that table. The hrg_modal selected here does not enter the
            ' value; Decbbqrp is used instead.
            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader


            ' DtSev1 is cleared only after the reader opens. This is harmless because nothing
            ' reads the table in between, but the clear must stay before the grouping loop.
            DtSev1.Rows.Clear()
            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(Sqlrd("to_MSISDN")) = True, "", Sqlrd("to_MSISDN"))
                strtype_cust = IIf(IsDBNull(Sqlrd("name")) = True, "", Sqlrd("name"))
                decqty = If(IsDBNull(Sqlrd("qty")), 0D, Sqlrd.GetDecimal("qty"))
                dech = Decbbqrp
                j = False
                For Each Drsup In DtSev1.Rows

                    If strmsisdn.Trim = Drsup.Item(0).ToString.Trim Then

                        Drsup(2) = Drsup(2) + (decqty * dech)
                        Drsup(3) = Drsup(3) + decqty
                        j = True
                        Exit For

                    End If
                Next
                If j = False Then

                    Dim drCust As DataRow = DtSev1.NewRow
                    drCust.Item(0) = strmsisdn
                    drCust.Item(1) = strtype_cust
                    drCust.Item(2) = (decqty * dech)
                    drCust.Item(3) = decqty
                    DtSev1.Rows.Add(drCust)

                End If
            End While
            Sqlrd.Close()
            decqty = 0
            decrp = 0

            nindex = 0
            For Each drsup In DtSev1.Rows
                nindex = nindex + 1

                DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                With DrNew
                    .Item(0) = strcompany
                    .Item(1) = strperiod
                    .Item(2) = CboBra.Text
                    .Item(3) = strperiodsa
                    .Item(4) = "   " & nindex & ". " & drsup(1)
                    .Item(5) = drsup(2)
                    .Item(6) = drsup(3)

                    .Item(8) = strmsisdnx
                End With
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

                decrp = decrp + drsup(3)
                decqty = decqty + drsup(2)

            Next


            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "      Jumlah Mutasi SDc"
                .Item(5) = decqty
                .Item(6) = decrp
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            ' D2 adds its quantity and rupiah sums to the running reduction totals.
            TotSev_all = TotSev_all + decrp
            TotSevRp_all = TotSevRp_all + decqty

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = ""
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = " D3. Penjualan ke SDe"
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            DtSev1.Clear()

            sSql = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_sd` c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='8' AND a.`branch`=@branch AND b.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by a.`trno`"


            ' D3 uses the same join as D1 but takes detail lines with topup_type '8'. Its rows are
            ' grouped and valued in the same way.
            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader

            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(Sqlrd("to_MSISDN")) = True, "", Sqlrd("to_MSISDN"))
                decqty = If(IsDBNull(Sqlrd("qty")), 0D, Sqlrd.GetDecimal("qty"))
                strtype_cust = IIf(IsDBNull(Sqlrd("name")) = True, "", Sqlrd("name"))
                dech = Decbbqrp
                j = False
                For Each Drsup In DtSev1.Rows

                    If strmsisdn.Trim = Drsup.Item(0).ToString.Trim Then

                        Drsup(2) = Drsup(2) + (decqty * dech)
                        Drsup(3) = Drsup(3) + decqty
                        j = True
                        Exit For

                    End If
                Next
                If j = False Then

                    Dim drCust As DataRow = DtSev1.NewRow
                    drCust.Item(0) = strmsisdn
                    drCust.Item(1) = strtype_cust
                    drCust.Item(2) = (decqty * dech)
                    drCust.Item(3) = decqty
                    DtSev1.Rows.Add(drCust)

                End If
            End While
            Sqlrd.Close()
            decqty = 0
            decrp = 0

            nindex = 0
            For Each drsup In DtSev1.Rows
                nindex = nindex + 1

                DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                With DrNew
                    .Item(0) = strcompany
                    .Item(1) = strperiod
                    .Item(2) = CboBra.Text
                    .Item(3) = strperiodsa
                    .Item(4) = "   " & nindex & ". " & drsup(1)
                    .Item(5) = drsup(2)
                    .Item(6) = drsup(3)

                    .Item(8) = strmsisdnx
                End With
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

                decrp = decrp + drsup(3)
                decqty = decqty + drsup(2)

            Next

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "      Jumlah Penjualan SDe"
                .Item(5) = decqty
                .Item(6) = decrp
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            TotSev_all = TotSev_all + decrp
            TotSevRp_all = TotSevRp_all + decqty

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = ""
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = " D4. Mutasi ke SDe"
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            sSql = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_sd` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='3' and a.`branch`=@branch AND a.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by a.`trno`"


            ' D4 merges three queries into one DtSev1 without clearing between them. Rows from
            ' later queries add onto the same destination number if it is already present. This
            ' first query takes trhsinefa transfers with jenis '3' from this number.
            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader

            DtSev1.Rows.Clear()
            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")

                strmsisdn = IIf(IsDBNull(Sqlrd("to_MSISDN")) = True, "", Sqlrd("to_MSISDN"))
                strtype_cust = IIf(IsDBNull(Sqlrd("name")) = True, "", Sqlrd("name"))
                decqty = If(IsDBNull(Sqlrd("qty")), 0D, Sqlrd.GetDecimal("qty"))

                dech = Decbbqrp
                j = False
                For Each Drsup In DtSev1.Rows

                    If strmsisdn.Trim = Drsup.Item(0).ToString.Trim Then

                        Drsup(2) = Drsup(2) + (decqty * dech)
                        Drsup(3) = Drsup(3) + decqty
                        j = True
                        Exit For

                    End If
                Next
                If j = False Then

                    Dim drCust As DataRow = DtSev1.NewRow
                    drCust.Item(0) = strmsisdn
                    drCust.Item(1) = strtype_cust
                    drCust.Item(2) = (decqty * dech)
                    drCust.Item(3) = decqty
                    DtSev1.Rows.Add(drCust)

                End If

            End While
            Sqlrd.Close()
            sSql = "select a.`trno`,a.`trdate`,a.`produk`,b.`name`,a.`rp` from `trhsinefb` a,`master_sev_sd` b where a.`branch`=b.`branch` and a.`produk`=b.`MSISDN` and a.`jenis`='3' and a.`branch`=@branch AND a.`produk`=@msisdn AND (a.`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by a.`trno`"

            ' The second D4 query reads trhsinefb lines whose produk equals this number, with
            ' jenis '3'. Their rp amount is added straight to the rupiah column, with no price
            ' applied and zero added to the quantity.
            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader
            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")

                strmsisdn = IIf(IsDBNull(Sqlrd("produk")) = True, "", Sqlrd("produk"))
                strtype_cust = IIf(IsDBNull(Sqlrd("name")) = True, "", Sqlrd("name"))
                decqty = If(IsDBNull(Sqlrd("rp")), 0D, Sqlrd.GetDecimal("rp"))

                dech = Decbbqrp
                j = False
                For Each Drsup In DtSev1.Rows

                    If strmsisdn.Trim = Drsup.Item(0).ToString.Trim Then


                        ' Merged amounts add rupiah only. For example, an rp of 5000 onto a row
                        ' holding 1200 and 12 gives 6200 and 12.
                        Drsup(2) = Drsup(2) + decqty
                        Drsup(3) = Drsup(3) + 0
                        j = True
                        Exit For
                    End If
                Next
                If j = False Then

                    Dim drCust As DataRow = DtSev1.NewRow
                    drCust.Item(0) = strmsisdn
                    drCust.Item(1) = strtype_cust
                    drCust.Item(2) = decqty
                    drCust.Item(3) = 0
                    DtSev1.Rows.Add(drCust)

                End If

            End While

            Sqlrd.Close()


            sSql = "select a.`trdate`,a.`to_MSISDN`,b.`name`,a.`Qty` from trhsrnefb a,`master_sev_sd` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`to`='2' and a.`branch`=@branch AND a.`to_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by a.`trno`"

            ' The third D4 query reads bonus lines (trhsrnefb, `to`='2') arriving at this number,
            ' joined to master_sev_sd for the name. The same rows already counted as additions
            ' under "3. Bonus ISAT" are read here again.
            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader
            decqty = 0
            decrp = 0

            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(Sqlrd("to_msisdn")) = True, "", Sqlrd("to_msisdn"))
                strtype_cust = IIf(IsDBNull(Sqlrd("name")) = True, "", Sqlrd("name"))
                decqty = If(IsDBNull(Sqlrd("qty")), 0D, Sqlrd.GetDecimal("qty"))

                dech = 0

                ' dech is looked up from DtSev's column 2, which holds the adjusted cost stored
                ' for the master row. If no DtSev row matches the trimmed number, dech stays 0.
                For Each DrTPK In DtSev.Rows


                    If strmsisdn.Trim = DrTPK.Item(0).ToString.Trim Then

                        dech = DrTPK.Item(2)

                        Exit For
                    End If
                Next
                decselisih = 0
                decselisihQty = 0
                ' decselisih is quantity times cost, and decselisihQty is quantity minus that
                ' product. With 1000 units at cost 0.9, that is 900 and then 100, which goes into
                ' the rupiah column with zero quantity. At a cost of 0, the full quantity goes in.
                decselisih = decqty * dech
                decselisihQty = decqty - decselisih


                j = False
                For Each Drsup In DtSev1.Rows

                    If strmsisdn.Trim = Drsup.Item(0).ToString.Trim Then


                        Drsup(2) = Drsup(2) + decselisihQty
                        Drsup(3) = Drsup(3) + 0
                        j = True
                        Exit For
                    End If
                Next
                If j = False Then

                    Dim drCust As DataRow = DtSev1.NewRow
                    drCust.Item(0) = strmsisdn
                    drCust.Item(1) = strtype_cust
                    drCust.Item(2) = decselisihQty
                    drCust.Item(3) = 0
                    DtSev1.Rows.Add(drCust)

                End If

            End While

            Sqlrd.Close()
            decqty = 0
            decrp = 0

            ' The D4 output works the same way as the other sections, so the subtotal swaps the
            ' sums back into rupiah (column 5) and quantity (column 6).
            nindex = 0
            For Each drsup In DtSev1.Rows
                nindex = nindex + 1

                DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                With DrNew
                    .Item(0) = strcompany
                    .Item(1) = strperiod
                    .Item(2) = CboBra.Text
                    .Item(3) = strperiodsa
                    .Item(4) = "   " & nindex & ". " & drsup(1)
                    .Item(5) = drsup(2)
                    .Item(6) = drsup(3)

                    .Item(8) = strmsisdnx
                End With
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

                decrp = decrp + drsup(3)
                decqty = decqty + drsup(2)

            Next

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "      Jumlah Mutasi SDe"
                .Item(5) = decqty
                .Item(6) = decrp
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            TotSev_all = TotSev_all + decrp
            TotSevRp_all = TotSevRp_all + decqty



            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = ""
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = " D5. Penjualan ke RSe"
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            DtSev1.Rows.Clear()
            ' D5 joins to master_sev_rs instead of master_sev_sd and keeps only entries with jenis
            ' '1' and detail lines with topup_type '4'. Destinations missing from master_sev_rs,
            ' or with another jenis, are dropped by the join.
            sSql = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_rs` c where  a.`branch`=b.`branch` and a.`branch`=c.`branch` AND a.`trno`=b.`trno` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='4' AND c.`jenis`='1' AND a.`branch`=@branch AND b.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by a.`trno`"

            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.CommandTimeout = 1000000
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader

            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(Sqlrd("to_MSISDN")) = True, "", Sqlrd("to_MSISDN"))
                decqty = If(IsDBNull(Sqlrd("qty")), 0D, Sqlrd.GetDecimal("qty"))
                strtype_cust = IIf(IsDBNull(Sqlrd("name")) = True, "", Sqlrd("name"))
                dech = Decbbqrp
                j = False
                For Each Drsup In DtSev1.Rows

                    If strmsisdn.Trim = Drsup.Item(0).ToString.Trim Then

                        Drsup(2) = Drsup(2) + (decqty * dech)
                        Drsup(3) = Drsup(3) + decqty
                        j = True
                        Exit For

                    End If
                Next
                If j = False Then

                    Dim drCust As DataRow = DtSev1.NewRow
                    drCust.Item(0) = strmsisdn
                    drCust.Item(1) = strtype_cust
                    drCust.Item(2) = (decqty * dech)
                    drCust.Item(3) = decqty
                    DtSev1.Rows.Add(drCust)

                End If
            End While
            Sqlrd.Close()
            decqty = 0
            decrp = 0

            nindex = 0
            For Each drsup In DtSev1.Rows
                nindex = nindex + 1

                DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                With DrNew
                    .Item(0) = strcompany
                    .Item(1) = strperiod
                    .Item(2) = CboBra.Text
                    .Item(3) = strperiodsa
                    .Item(4) = "   " & nindex & ". " & drsup(1)
                    .Item(5) = drsup(2)
                    .Item(6) = drsup(3)

                    .Item(8) = strmsisdnx
                End With
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

                decrp = decrp + drsup(3)
                decqty = decqty + drsup(2)

            Next

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "      Jumlah Penjualan Rse"
                .Item(5) = decqty
                .Item(6) = decrp
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            TotSev_all = TotSev_all + decrp
            TotSevRp_all = TotSevRp_all + decqty

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = ""
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)


            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = " D6. Mutasi ke RSe"
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)


            sSql = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_rs` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='2' AND b.`jenis`='1' and a.`branch`=@branch AND a.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by a.`trno`"

            ' D6 covers trhsinefa transfers with jenis '2' to master_sev_rs numbers whose jenis is
            ' '1'. They are grouped and valued at Decbbqrp.
            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.CommandTimeout = 100000
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader


            DtSev1.Rows.Clear()
            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(Sqlrd("to_MSISDN")) = True, "", Sqlrd("to_MSISDN"))
                strtype_cust = IIf(IsDBNull(Sqlrd("name")) = True, "", Sqlrd("name"))
                decqty = If(IsDBNull(Sqlrd("qty")), 0D, Sqlrd.GetDecimal("qty"))

                dech = Decbbqrp
                j = False
                For Each Drsup In DtSev1.Rows

                    If strmsisdn.Trim = Drsup.Item(0).ToString.Trim Then

                        Drsup(2) = Drsup(2) + (decqty * dech)
                        Drsup(3) = Drsup(3) + decqty
                        j = True
                        Exit For

                    End If
                Next
                If j = False Then

                    Dim drCust As DataRow = DtSev1.NewRow
                    drCust.Item(0) = strmsisdn
                    drCust.Item(1) = strtype_cust
                    drCust.Item(2) = (decqty * dech)
                    drCust.Item(3) = decqty
                    DtSev1.Rows.Add(drCust)

                End If
            End While
            Sqlrd.Close()
            decqty = 0
            decrp = 0

            nindex = 0
            For Each drsup In DtSev1.Rows
                nindex = nindex + 1

                DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                With DrNew
                    .Item(0) = strcompany
                    .Item(1) = strperiod
                    .Item(2) = CboBra.Text
                    .Item(3) = strperiodsa
                    .Item(4) = "   " & nindex & ". " & drsup(1)
                    .Item(5) = drsup(2)
                    .Item(6) = drsup(3)

                    .Item(8) = strmsisdnx
                End With
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

                decrp = decrp + drsup(3)
                decqty = decqty + drsup(2)

            Next

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "      Jumlah Mutasi Rse"
                .Item(5) = decqty
                .Item(6) = decrp
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            TotSev_all = TotSev_all + decrp
            TotSevRp_all = TotSevRp_all + decqty

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = ""
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = " D7. Penjualan ke RSc"
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)


            DtSev1.Rows.Clear()
            ' D7 takes detail lines with topup_type '3' and no master-table join, so every such
            ' line from this number is counted. The name comes from the header's type_cust and
            ' cd_cust, through the lookup tables below.
            sSql = "select a.`trno`,a.`trdate`,a.`type`,a.`type_cust`,a.`cd_cust`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar` from trhinvfa a,trdinvfb b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`topup_type`='3' AND a.`branch`=@branch AND b.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by a.`trno`"

            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.CommandTimeout = 100000
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader

            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(Sqlrd("to_MSISDN")) = True, "", Sqlrd("to_MSISDN"))
                decqty = If(IsDBNull(Sqlrd("qty")), 0D, Sqlrd.GetDecimal("qty"))
                strbarcodecode = IIf(IsDBNull(Sqlrd("cd_cust")) = True, "", Sqlrd("cd_cust"))
                strtype_cust = IIf(IsDBNull(Sqlrd("type_cust")) = True, "", Sqlrd("type_cust"))


                dech = Decbbqrp
                ' strname is reset for each line, so a destination with no matching lookup entry
                ' gets an empty name rather than the previous line's name.
                strname = ""
                j = False
                For Each Drsup In DtSev1.Rows

                    If strmsisdn.Trim = Drsup.Item(0).ToString.Trim Then

                        Drsup(2) = Drsup(2) + (decqty * dech)
                        Drsup(3) = Drsup(3) + decqty
                        j = True
                        Exit For

                    End If
                Next
                If j = False Then

                    ' The name is resolved only when a destination is first seen. Type "1"
                    ' searches dtbra1, "2" dtsup, "3" DtCust and "4" dtsls. Any other type leaves
                    ' the name empty.
                    Select Case strtype_cust
                        Case "1"
                            For Each drcabang In dtbra1.Rows
                                If drcabang.Item(0).ToString.Trim = strbarcodecode.Trim Then
                                    strname = drcabang.Item(1)
                                    Exit For
                                End If
                            Next
                        Case "2"

                            ' VB names are not case-sensitive, so drsup here is the same variable
                            ' as Drsup. This is harmless only because the outer grouping loop has
                            ' already exited.
                            For Each drsup In dtsup.Rows
                                If drsup.Item(0).ToString.Trim = strbarcodecode.Trim Then
                                    strname = drsup.Item(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            ' Select returns the DtCust rows whose kode equals the trimmed code,
                            ' sorted by kode. The loop takes column 1 of the first match and then
                            ' exits.
                            For Each drkode As DataRow In DtCust.Select("kode='" & strbarcodecode.Trim & "'", "kode")


                                strname = drkode.Item(1)
                                Exit For
                            Next

                        Case "4"
                            For Each drsls As DataRow In dtsls.Select("kode='" & strbarcodecode.Trim & "'", "kode")


                                ' For this table the name is read from column 0, not column 1 as
                                ' in the other lookups.
                                strname = drsls.Item(0)
                                Exit For
                            Next

                    End Select
                    Dim drCust As DataRow = DtSev1.NewRow
                    drCust.Item(0) = strmsisdn
                    drCust.Item(1) = strname
                    drCust.Item(2) = (decqty * dech)
                    drCust.Item(3) = decqty
                    DtSev1.Rows.Add(drCust)

                End If
            End While
            Sqlrd.Close()
            decqty = 0
            decrp = 0

            nindex = 0
            For Each drsup In DtSev1.Rows
                nindex = nindex + 1

                DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                With DrNew
                    .Item(0) = strcompany
                    .Item(1) = strperiod
                    .Item(2) = CboBra.Text
                    .Item(3) = strperiodsa
                    .Item(4) = "   " & nindex & ". " & drsup(1)
                    .Item(5) = drsup(2)
                    .Item(6) = drsup(3)

                    .Item(8) = strmsisdnx
                End With
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

                decrp = decrp + drsup(3)
                decqty = decqty + drsup(2)

            Next

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "      Jumlah Penjualan Rsc"
                .Item(5) = decqty
                .Item(6) = decrp
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            TotSev_all = TotSev_all + decrp
            TotSevRp_all = TotSevRp_all + decqty

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = ""
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = " D8. Mutasi ke RSc"
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)


            ' D8 covers trhsinefa transfers with jenis '6' to any master_sev_rs number. Unlike D6,
            ' it has no filter on the master table's jenis.
            sSql = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_rs` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='6' and a.`branch`=@branch AND a.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & Tgl1 & "' AND '" & Tgl3 & "') order by a.`trno`"


            Sqlcmd = New MySqlCommand(sSql, Sqlconx)
            Sqlcmd.Parameters.AddWithValue("@branch", strbranch)
            Sqlcmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Sqlrd = Sqlcmd.ExecuteReader

            DtSev1.Rows.Clear()
            While Sqlrd.Read
                DtTrno = Sqlrd.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(Sqlrd("to_MSISDN")) = True, "", Sqlrd("to_MSISDN"))
                strtype_cust = IIf(IsDBNull(Sqlrd("name")) = True, "", Sqlrd("name"))
                decqty = If(IsDBNull(Sqlrd("qty")), 0D, Sqlrd.GetDecimal("qty"))


                dech = Decbbqrp
                j = False
                For Each Drsup In DtSev1.Rows

                    If strmsisdn.Trim = Drsup.Item(0).ToString.Trim Then

                        Drsup(2) = Drsup(2) + (decqty * dech)
                        Drsup(3) = Drsup(3) + decqty
                        j = True
                        Exit For

                    End If
                Next
                If j = False Then

                    Dim drCust As DataRow = DtSev1.NewRow
                    drCust.Item(0) = strmsisdn
                    drCust.Item(1) = strtype_cust
                    drCust.Item(2) = (decqty * dech)
                    drCust.Item(3) = decqty
                    DtSev1.Rows.Add(drCust)

                End If
            End While
            Sqlrd.Close()
            decqty = 0
            decrp = 0

            nindex = 0
            For Each drsup In DtSev1.Rows
                nindex = nindex + 1

                DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                With DrNew
                    .Item(0) = strcompany
                    .Item(1) = strperiod
                    .Item(2) = CboBra.Text
                    .Item(3) = strperiodsa
                    .Item(4) = "   " & nindex & ". " & drsup(1)
                    .Item(5) = drsup(2)
                    .Item(6) = drsup(3)

                    .Item(8) = strmsisdnx
                End With
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

                decrp = decrp + drsup(3)
                decqty = decqty + drsup(2)

            Next

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "      Jumlah Mutasi Rsc"
                .Item(5) = decqty
                .Item(6) = decrp
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

            TotSev_all = TotSev_all + decrp
            TotSevRp_all = TotSevRp_all + decqty
            ' After D8 is added, this row shows the rupiah total of all reductions in column 5 and
            ' their quantity total in column 6.
            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "      Jumlah Pengurangan SEV"
                .Item(5) = TotSevRp_all
                .Item(6) = TotSev_all
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)


            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = ""
                .Item(7) = 1
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)


            ' Closing balance equals available minus reductions. For example, 270 units and 7200
            ' rupiah available, less 150 units and 3000 rupiah reduced, leaves 120 units and 4200
            ' rupiah.
            SldakhirTpkQty = SldakhirTpkQty - TotSev_all
            SldakhirTpkRp = SldakhirTpkRp - TotSevRp_all

            DrNew = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            With DrNew
                .Item(0) = strcompany
                .Item(1) = strperiod
                .Item(2) = CboBra.Text
                .Item(3) = strperiodsa
                .Item(4) = "E. SALDO AKHIR SDe"

                ' When the quantity nets to exactly zero, the rupiah figure is forced to zero as
                ' well, so no leftover value shows for an empty balance.
                If SldakhirTpkQty = 0 Then
                    SldakhirTpkRp = 0
                End If

                .Item(5) = SldakhirTpkRp
                .Item(6) = SldakhirTpkQty
                .Item(8) = strmsisdnx
            End With
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(DrNew)

        Catch ex As Exception
            ' Any failure shows only the message text. Rows already added to DtPersediaanSev
            ' before the error stay in the table.
            MessageBox.Show("Error Code " & ex.Message)
        End Try


        ' This close runs whether or not an exception was caught, because it sits after the Try
        ' block.
        Sqlconx.Close()

    End Sub

End Class
