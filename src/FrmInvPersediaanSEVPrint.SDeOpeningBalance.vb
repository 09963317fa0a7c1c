' Computes an opening stock balance, as a quantity and a value, for one number in one branch as at
' the start of the day picked in DTPTgl1, and stores it in the form fields Decsaqty and Decsarp.
' P_SDesevsa first reads the starting quantity, value and unit cost from master_sev_sd. It then
' adds incoming rows from three transaction tables, and gathers outgoing rows into DtSev1 group by
' group before subtracting their totals. Every transaction query spans the period start taken from
' CboPeriod up to DTPTgl1, but a row counts only when it is dated before DTPTgl1's date. The
' method clears and refills the form tables DtSev and DtSev1, and reads dtbra1, dtsup, DtCust and
' dtsls to find names.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmInvPersediaanSEVPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strbranch and strmsisdnx filter every query below. The result is not returned; it is written
    ''' to Decsaqty and Decsarp. The reads of DTPTgl1, DTPTgl2 and CboPeriod happen before the Try,
    ''' so an error there is not caught by this method's handler and leaves both fields unchanged.
    ''' </summary>
    Sub P_SDesevsa(ByVal strbranch As String, ByVal strmsisdnx As String, ByVal strmsisdnnm As String)
        'Deklarasi Database
        Dim MyCon_NOR As New MySqlConnection
        ' F_con supplies the connection used for every query in this method. It is opened inside
        ' the Try and closed after the Try, so a failure that is caught still reaches the Close at
        ' the end.
        MyCon_NOR = F_con(Strsvr, strusr, strpass, StrdbMain)

        'Deklarasi Parameter
        Dim strdate1 As String
        Dim strdate11 As String
        Dim strdate2 As String
        Dim tglprint As String = "LAPORAN PERSEDIAAN SDe "
        Dim Dtmstdate As Date

        ' strdate1 is the cut-off day. Its yyyy-MM-dd text is pasted into every BETWEEN clause as
        ' the upper bound, so rows dated on that day are fetched and then dropped by the date
        ' checks in the loops.
        strdate1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' Cell 1 of the active period row must hold a value that converts to a Date. That value
        ' becomes strdate11, the lower bound of every query's date range.
        Dtmstdate = CboPeriod.ActiveRow.Cells(1).Value
        strdate11 = Dtmstdate.ToString("yyyy-MM-dd")
        strdate2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim qry As String
        Dim RsTmp As MySqlDataReader
        Dim i As Boolean
        Dim Cmd As MySqlCommand
        ' AA and AB carry the running quantity and value. AC and AE collect the opening amounts
        ' plus incoming amounts, and AD holds the unit cost read from the master row.
        Dim AA As Decimal
        Dim AB As Decimal
        Dim AC As Decimal
        Dim AD As Decimal
        Dim AE As Decimal

        Dim strmsisdn As String
        Dim strnamesev As String
        Dim strusaha As String
        Dim strcd As String
        Dim strtype As String
        Dim DtRW As DataRow
        Dim DtRW1 As DataRow
        Dim DtRW2 As DataRow
        Dim DtRW3 As DataRow
        Dim DtRW4 As DataRow
        Dim DtRW5 As DataRow
        Dim DtRW6 As DataRow
        Dim DtRW7 As DataRow
        Dim DtRW8 As DataRow

        Dim RowCounter As Integer

        Dim DtroW1 As DataRow
        Dim DtroW2 As DataRow

        ' Dectarp and Decarp start out as opening figures, but from the first DtSev1 total onward
        ' they hold the outgoing quantity and value that are subtracted at the end.
        Dim Dectarp As Decimal
        Dim Decarp As Decimal
        Dim DecHarga As Decimal
        Dim DecHmdl As Decimal
        Dim DecQty As Decimal
        Dim DecTQty As Decimal
        Dim DecRp As Decimal

        Try
            MyCon_NOR.Open()

            'Creat Query
            Decarp = 0
            Dectarp = 0
            RowCounter = 0
            ' DtSev is emptied so that it holds only this number's row (number, name, unit cost).
            ' That row is searched again when the trhsrnefb outgoing rows are priced.
            DtSev.Rows.Clear()

            ' The master row gives the starting quantity (bbq), the starting value (bbq_rp) and
            ' the cost (hrg_modal) for the chosen branch and number.
            qry = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_sd` where `branch`=@branch and `msisdn`=@msisdn order by `name`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            ' Exit While at the end of the body means only the first master row is read. With no
            ' row, AA, AB and DecHmdl stay 0, so every later row priced at DecHmdl adds quantity
            ' but no value.
            While RsTmp.Read

                RowCounter = RowCounter + 1
                strmsisdn = IIf(IsDBNull(RsTmp!msisdn) = True, "", RsTmp!msisdn)
                strnamesev = IIf(IsDBNull(RsTmp!name) = True, "", RsTmp!name)
                AA = IIf(IsDBNull(RsTmp!bbq) = True, 0, RsTmp!bbq)
                AB = IIf(IsDBNull(RsTmp!bbq_rp) = True, 0, RsTmp!bbq_rp)
                AD = IIf(IsDBNull(RsTmp!hrg_modal) = True, 0, RsTmp!hrg_modal)
                ' A positive cost is divided by 1.1, e.g. 11000 becomes 10000; a zero or negative
                ' cost is kept as it is. The result becomes DecHmdl, the unit cost used for most
                ' later rows.
                If AD > 0 Then
                    AD = (AD) / 1.1
                End If
                DecHmdl = AD
                DecQty = AA
                ' DtSev was just cleared and only one master row is read, so this search finds
                ' nothing. i still has its default False, and the row is added.
                For Each DtRW1 In DtSev.Rows
                    If DtRW1.Item(0).ToString.Trim = strmsisdn.Trim Then
                        i = True
                        Exit For
                    End If
                Next
                If i = False Then
                    DtRW3 = DtSev.NewRow
                    DtRW3(0) = strmsisdn
                    DtRW3(1) = strnamesev
                    DtRW3(2) = AD
                    DtSev.Rows.Add(DtRW3)
                End If


                AC = DecQty

                ' The opening value is the stored bbq_rp when it is positive; otherwise it is
                ' quantity times cost. For example, bbq 5, bbq_rp 0 and cost 10000 give 50000.
                If AB > 0 Then
                    AE = AB
                    Decarp = AB
                Else
                    AE = DecQty * AD
                    Decarp = DecQty * AD
                End If

                Dectarp = DecQty

                Exit While
            End While
            RsTmp.Close()

            ' The first incoming source is trhsrnefa rows with `to`='2' that are addressed to this
            ' number.
            qry = "select `trdate`,`type`,`to_MSISDN`,`Qty` from trhsrnefa where `to`='2' and `branch`=@branch and `to_msisdn`=@msisdn AND (`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by `trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            Dim dQtya As Decimal
            Dim dQtyb As Decimal
            Dim dQtylma As Decimal
            Dim dBylma As Decimal

            dQtya = 0
            dQtyb = 0
            dQtylma = 0
            dBylma = 0

            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")

                strtype = IIf(IsDBNull(RsTmp!type) = True, "", RsTmp!type)
                strmsisdn = IIf(IsDBNull(RsTmp!to_msisdn) = True, "", RsTmp!to_msisdn)

                DecQty = IIf(IsDBNull(RsTmp!qty) = True, 0, RsTmp!qty)

                DecHarga = DecHmdl
                ' SQL already limits rows to the period. This check also drops rows dated on or
                ' after the day picked in DTPTgl1.
                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    ' Each earlier-dated row adds its Qty, and Qty times the cost from the master
                    ' row.
                    dQtylma = dQtylma + DecQty
                    dBylma = dBylma + (DecQty * DecHarga)
                End If
            End While
            RsTmp.Close()

            ' The second incoming source is trhsinefa rows of jenis 1 or 3 received by this number
            ' where branch equals branch1. They add to the same accumulators without a reset, so
            ' dQtylma and dBylma end up holding both sources together.
            qry = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,a.`Qty` from `trhsinefa` a where a.`branch`=a.`branch1` and (a.`jenis`='1' or a.`jenis`='3') and a.`branch`=@branch and a.`to_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by a.`trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")

                strmsisdn = IIf(IsDBNull(RsTmp!to_MSISDN) = True, "", RsTmp!to_MSISDN)


                DecQty = IIf(IsDBNull(RsTmp!qty) = True, 0, RsTmp!qty)

                DecHarga = DecHmdl

                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    dQtylma = dQtylma + DecQty
                    dBylma = dBylma + (DecQty * DecHarga)
                End If
            End While
            RsTmp.Close()

            DecTQty = 0
            DecRp = 0

            ' DecTQty and DecRp start from the combined totals of the first two incoming sources.
            DecTQty = DecTQty + dQtylma
            DecRp = DecRp + dBylma


            ' The third incoming source is trhsrnefb rows with `to`='2' addressed to this number.
            qry = "select `trdate`,`to_MSISDN`,`Qty` from trhsrnefb where `to`='2' and `branch`=@branch AND `to_msisdn`=@msisdn AND (`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by `trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            ' The accumulators are reset so that they hold only the trhsrnefb totals, which are
            ' added to the earlier totals just below.
            dQtylma = 0
            dBylma = 0
            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(RsTmp!to_msisdn) = True, "", RsTmp!to_msisdn)
                DecHarga = 0
                DecQty = IIf(IsDBNull(RsTmp!qty) = True, 0, RsTmp!qty)
                DecHarga = 0
                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    dQtylma = dQtylma + DecQty
                    ' The value total adds the Qty column itself rather than Qty times a cost, so
                    ' each unit of Qty here adds one to the value.
                    dBylma = dBylma + (DecQty)
                End If
            End While
            RsTmp.Close()

            Dectarp = Dectarp + dQtylma
            Decarp = Decarp + dBylma

            DecTQty = DecTQty + dQtylma
            DecRp = DecRp + dBylma


            ' Incoming totals are added to the opening figures. For example, an opening 5 / 50000
            ' plus incoming 3 / 30000 gives 8 / 80000.
            AC = AC + DecTQty
            AE = AE + DecRp

            DecTQty = DecTQty + DecTQty
            DecRp = DecRp + DecRp

            ' AA and AB now hold opening plus incoming. They are the base that all outgoing totals
            ' are subtracted from at the end.
            AA = AC
            AB = AE


            ' Outgoing group one uses jenis 5 rows sent from this number. The inner join to
            ' master_sev_sd supplies the receiver's name and drops rows whose receiver has no
            ' master row in the branch.
            qry = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_sd` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='5' and a.`branch`=@branch AND a.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by a.`trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            ' DtSev1 columns are 0 receiver number, 1 name, 2 value and 3 quantity. There is one
            ' row per trimmed receiver number, and amounts are summed into it.
            DtSev1.Rows.Clear()
            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")


                strmsisdn = IIf(IsDBNull(RsTmp!to_MSISDN) = True, "", RsTmp!to_MSISDN)
                strusaha = IIf(IsDBNull(RsTmp!name) = True, "", RsTmp!name)

                DecQty = IIf(IsDBNull(RsTmp!qty) = True, 0, RsTmp!qty)

                DecHarga = DecHmdl


                ' i is reset for every row so that a match found for the previous row cannot stop
                ' a new receiver from getting its own line.
                i = False
                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    ' The search is linear over DtSev1. For example, two rows to the same receiver
                    ' with quantities 2 and 3 at a cost of 10000 merge into one line of 5 / 50000.
                    For Each DtRW In DtSev1.Rows
                        If strmsisdn.Trim = DtRW.Item(0).ToString.Trim Then
                            DtRW(2) += DecQty * DecHarga
                            DtRW(3) += DecQty
                            i = True
                            Exit For
                        End If
                    Next
                    If i = False Then
                        DtRW4 = DtSev1.NewRow
                        DtRW4(0) = strmsisdn
                        DtRW4(1) = strusaha
                        DtRW4(2) = DecQty * DecHarga
                        DtRW4(3) = DecQty
                        DtSev1.Rows.Add(DtRW4)
                    End If
                End If
            End While
            RsTmp.Close()

            ' jenis 3 rows sent from this number merge into the same DtSev1 lines as the jenis 5
            ' rows, because DtSev1 is not cleared in between.
            qry = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_sd` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='3' and a.`branch`=@branch AND a.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by a.`trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")


                strmsisdn = IIf(IsDBNull(RsTmp!to_MSISDN) = True, "", RsTmp!to_MSISDN)
                strusaha = IIf(IsDBNull(RsTmp!name) = True, "", RsTmp!name)

                DecQty = IIf(IsDBNull(RsTmp!qty) = True, 0, RsTmp!qty)

                DecHarga = DecHmdl


                i = False
                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    For Each DtRW5 In DtSev1.Rows
                        If strmsisdn.Trim = DtRW5.Item(0).ToString.Trim Then
                            DtRW5(2) += DecQty * DecHarga
                            DtRW5(3) += DecQty
                            i = True
                            Exit For
                        End If
                    Next
                    If i = False Then
                        DtRW6 = DtSev1.NewRow
                        DtRW6(0) = strmsisdn
                        DtRW6(1) = strusaha
                        DtRW6(2) = DecQty * DecHarga
                        DtRW6(3) = DecQty
                        DtSev1.Rows.Add(DtRW6)
                    End If
                End If
            End While
            RsTmp.Close()


            ' trhsinefb jenis 3 rows are matched on produk being this number. Their rp amount goes
            ' straight into the value column, and the quantity column gets 0.
            qry = "select a.`trno`,a.`trdate`,a.`produk`,b.`name`,a.`rp` from `trhsinefb` a,`master_sev_sd` b where a.`branch`=b.`branch` and a.`produk`=b.`MSISDN` and a.`jenis`='3' and a.`branch`=@branch AND a.`produk`=@msisdn AND (a.`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by a.`trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(RsTmp!produk) = True, "", RsTmp!produk)
                strusaha = IIf(IsDBNull(RsTmp!name) = True, "", RsTmp!name)

                ' DecQty holds the rp amount here, not a count, and it is not multiplied by
                ' DecHarga.
                DecQty = IIf(IsDBNull(RsTmp!rp) = True, 0, RsTmp!rp)

                DecHarga = DecHmdl

                i = False
                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    For Each DtRW5 In DtSev1.Rows
                        If strmsisdn.Trim = DtRW5.Item(0).ToString.Trim Then
                            DtRW5(2) += DecQty
                            DtRW5(3) += 0
                            i = True
                            Exit For
                        End If
                    Next
                    If i = False Then
                        DtRW6 = DtSev1.NewRow
                        DtRW6(0) = strmsisdn
                        DtRW6(1) = strusaha
                        DtRW6(2) = DecQty
                        DtRW6(3) = 0
                        DtSev1.Rows.Add(DtRW6)
                    End If
                End If
            End While
            RsTmp.Close()

            ' trhsrnefb rows with `to`='2' addressed to this number are joined to master_sev_sd
            ' for the name. Each one adds a derived value and no quantity.
            qry = "select a.`trdate`,a.`to_MSISDN`,b.`name`,a.`Qty` from trhsrnefb a,`master_sev_sd` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`to`='2' and a.`branch`=@branch AND a.`to_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by a.`trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            dQtylma = 0
            dBylma = 0
            Dim Dechrgy As Decimal
            Dim Decsty As Decimal

            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(RsTmp!to_msisdn) = True, "", RsTmp!to_msisdn)
                strusaha = IIf(IsDBNull(RsTmp!name) = True, "", RsTmp!name)
                DecQty = IIf(IsDBNull(RsTmp!qty) = True, 0, RsTmp!qty)
                DecHarga = 0

                ' The price comes from column 2 of DtSev, which is the cost stored for the master
                ' row. With no matching row, DecHarga stays 0.
                For Each DtRW In DtSev.Rows
                    If strmsisdn.Trim = DtRW.Item(0).ToString.Trim Then
                        DecHarga = DtRW.Item(2)
                        Exit For
                    End If
                Next
                Dechrgy = 0
                Decsty = 0

                ' Decsty is quantity minus quantity times price. With price 0 it equals the
                ' quantity; for example, quantity 4 and price 0.5 give 4 - 2 = 2.
                Dechrgy = DecQty * DecHarga
                Decsty = DecQty - Dechrgy

                i = False
                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    For Each DtRW6 In DtSev1.Rows
                        If strmsisdn.Trim = DtRW6.Item(0).ToString.Trim Then
                            DtRW6(2) += Decsty
                            DtRW6(3) += 0
                            i = True
                            Exit For
                        End If
                    Next
                    If i = False Then
                        DtRW7 = DtSev1.NewRow
                        DtRW7(0) = strmsisdn
                        DtRW7(1) = strusaha
                        DtRW7(2) = Decsty
                        DtRW7(3) = 0
                        DtSev1.Rows.Add(DtRW7)
                    End If
                End If
            End While
            RsTmp.Close()

            ' Invoice lines with topup_type 6 sent from this number take their date from the
            ' trhinvfa header, joined on branch and trno, and the receiver's name from
            ' master_sev_sd.
            qry = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_sd` c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='6' AND a.`branch`=@branch AND b.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by a.`trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(RsTmp!to_MSISDN) = True, "", RsTmp!to_MSISDN)
                DecQty = IIf(IsDBNull(RsTmp!qty) = True, 0, RsTmp!qty)
                strusaha = IIf(IsDBNull(RsTmp!name) = True, "", RsTmp!name)
                DecHarga = DecHmdl

                i = False
                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    For Each DtRW7 In DtSev1.Rows
                        If strmsisdn.Trim = DtRW7.Item(0).ToString.Trim Then
                            DtRW7(2) += DecQty * DecHarga
                            DtRW7(3) += DecQty
                            i = True
                            Exit For
                        End If
                    Next
                    If i = False Then
                        DtRW1 = DtSev1.NewRow
                        DtRW1(0) = strmsisdn
                        DtRW1(1) = strusaha
                        DtRW1(2) = DecQty * DecHarga
                        DtRW1(3) = DecQty
                        DtSev1.Rows.Add(DtRW1)
                    End If
                End If
            End While
            RsTmp.Close()

            ' The DtSev1 totals are assigned to Dectarp and Decarp, not added, so from here on
            ' those two hold only outgoing totals.
            DecTQty = 0
            DecRp = 0
            RowCounter = 0
            For Each DtRW In DtSev1.Rows
                RowCounter = RowCounter + 1
                DecTQty += DtRW.Item(3)
                DecRp += DtRW.Item(2)
            Next

            Dectarp = DecTQty
            Decarp = DecRp

            '--------Transfer Rayon----------------
            qry = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_rs` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='2' and a.`branch`=@branch AND a.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by a.`trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            ' DtSev1 is cleared after the reader opens and before it is read. Because each group
            ' starts empty, its total can be added to Dectarp and Decarp without counting the
            ' previous group again.
            DtSev1.Rows.Clear()
            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")

                strmsisdn = IIf(IsDBNull(RsTmp!to_MSISDN) = True, "", RsTmp!to_MSISDN)
                strusaha = IIf(IsDBNull(RsTmp!name) = True, "", RsTmp!name)

                DecQty = IIf(IsDBNull(RsTmp!qty) = True, 0, RsTmp!qty)

                DecHarga = DecHmdl

                i = False
                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    For Each DtRW2 In DtSev1.Rows
                        If strmsisdn.Trim = DtRW2.Item(0).ToString.Trim Then
                            DtRW2(2) += DecQty * DecHarga
                            DtRW2(3) += DecQty
                            i = True
                            Exit For
                        End If
                    Next
                    If i = False Then
                        DtRW4 = DtSev1.NewRow
                        DtRW4(0) = strmsisdn
                        DtRW4(1) = strusaha
                        DtRW4(2) = DecQty * DecHarga
                        DtRW4(3) = DecQty
                        DtSev1.Rows.Add(DtRW4)
                    End If
                End If
            End While
            RsTmp.Close()

            ' Invoice lines with topup_type 4 whose receiver is a master_sev_rs row with jenis 1
            ' merge into the same lines as the jenis 2 transfers.
            qry = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_rs` c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='4' AND c.`jenis`='1' AND a.`branch`=@branch AND b.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by a.`trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(RsTmp!to_MSISDN) = True, "", RsTmp!to_MSISDN)
                DecQty = IIf(IsDBNull(RsTmp!qty) = True, 0, RsTmp!qty)
                strusaha = IIf(IsDBNull(RsTmp!name) = True, "", RsTmp!name)
                DecHarga = DecHmdl

                i = False
                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    For Each DtRW3 In DtSev1.Rows
                        If strmsisdn.Trim = DtRW3.Item(0).ToString.Trim Then
                            DtRW3(2) += DecQty * DecHarga
                            DtRW3(3) += DecQty
                            i = True
                            Exit For
                        End If
                    Next
                    If i = False Then
                        DtRW2 = DtSev1.NewRow
                        DtRW2(0) = strmsisdn
                        DtRW2(1) = strusaha
                        DtRW2(2) = DecQty * DecHarga
                        DtRW2(3) = DecQty
                        DtSev1.Rows.Add(DtRW2)
                    End If
                End If
            End While
            RsTmp.Close()


            DecTQty = 0
            DecRp = 0
            RowCounter = 0
            For Each DtRW In DtSev1.Rows
                RowCounter = RowCounter + 1
                DecTQty += DtRW.Item(3)
                DecRp += DtRW.Item(2)
            Next

            ' This group's totals are added to the running outgoing totals; later groups do the
            ' same.
            Dectarp = Dectarp + DecTQty
            Decarp = Decarp + DecRp

            ' Invoice lines with topup_type 8 sent to master_sev_sd receivers form their own
            ' group.
            qry = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_sd` c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='8' AND a.`branch`=@branch AND b.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by a.`trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            ' Clearing again keeps the topup_type 8 total separate from the group already added.
            DtSev1.Rows.Clear()
            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(RsTmp!to_MSISDN) = True, "", RsTmp!to_MSISDN)
                DecQty = IIf(IsDBNull(RsTmp!qty) = True, 0, RsTmp!qty)
                strusaha = IIf(IsDBNull(RsTmp!name) = True, "", RsTmp!name)
                DecHarga = DecHmdl

                i = False
                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    For Each DtRW6 In DtSev1.Rows
                        If strmsisdn.Trim = DtRW6.Item(0).ToString.Trim Then
                            DtRW6(2) += DecQty * DecHarga
                            DtRW6(3) += DecQty
                            i = True
                            Exit For
                        End If
                    Next
                    If i = False Then
                        DtRW7 = DtSev1.NewRow
                        DtRW7(0) = strmsisdn
                        DtRW7(1) = strusaha
                        DtRW7(2) = DecQty * DecHarga
                        DtRW7(3) = DecQty
                        DtSev1.Rows.Add(DtRW7)
                    End If
                End If
            End While
            RsTmp.Close()

            DecTQty = 0
            DecRp = 0
            RowCounter = 0
            For Each DtRW In DtSev1.Rows
                RowCounter = RowCounter + 1
                DecTQty += DtRW.Item(3)
                DecRp += DtRW.Item(2)
            Next

            Dectarp = Dectarp + DecTQty
            Decarp = Decarp + DecRp


            '--=====================================Transfer ASC============================================
            qry = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_rs` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='6' and a.`branch`=@branch AND a.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by a.`trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            DtSev1.Rows.Clear()
            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")

                strmsisdn = IIf(IsDBNull(RsTmp!to_MSISDN) = True, "", RsTmp!to_MSISDN)
                strusaha = IIf(IsDBNull(RsTmp!name) = True, "", RsTmp!name)

                DecQty = IIf(IsDBNull(RsTmp!qty) = True, 0, RsTmp!qty)

                DecHarga = DecHmdl

                i = False
                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    For Each DtRW7 In DtSev1.Rows
                        If strmsisdn.Trim = DtRW7.Item(0).ToString.Trim Then
                            DtRW7(2) += DecQty * DecHarga
                            DtRW7(3) += DecQty
                            i = True
                            Exit For
                        End If
                    Next
                    If i = False Then
                        DtRW8 = DtSev1.NewRow
                        DtRW8(0) = strmsisdn
                        DtRW8(1) = strusaha
                        DtRW8(2) = DecQty * DecHarga
                        DtRW8(3) = DecQty
                        DtSev1.Rows.Add(DtRW8)
                    End If
                End If

            End While
            RsTmp.Close()

            ' This invoice query has no master join, so rows are not dropped for a missing
            ' receiver. The name is found from type_cust and cd_cust instead.
            qry = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,a.`type_cust`,a.`cd_cust`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar` from trhinvfa a,trdinvfb b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`topup_type`='3' AND a.`branch`=@branch AND b.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN '" & strdate11 & "' AND '" & strdate1 & "') order by a.`trno`"
            Cmd = New MySqlCommand(qry, MyCon_NOR)
            Cmd.Parameters.AddWithValue("@branch", strbranch)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            RsTmp = Cmd.ExecuteReader

            While RsTmp.Read
                Dtmstdate = RsTmp.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(RsTmp!to_MSISDN) = True, "", RsTmp!to_MSISDN)
                DecQty = IIf(IsDBNull(RsTmp!qty) = True, 0, RsTmp!qty)
                strcd = IIf(IsDBNull(RsTmp!cd_cust) = True, "", RsTmp!cd_cust)
                strtype = IIf(IsDBNull(RsTmp!type_cust) = True, "", RsTmp!type_cust)

                DecHarga = DecHmdl

                ' strusaha is cleared for each row so that a name from an earlier row is not
                ' reused when no lookup matches.
                strusaha = ""

                i = False
                If CDate(Dtmstdate) < DTPTgl1.Value.Date Then
                    ' When the receiver already has a line, the amounts are added and the name
                    ' lookup below is skipped, so the line keeps the name from its first row.
                    For Each DtRW5 In DtSev1.Rows
                        If strmsisdn.Trim = DtRW5.Item(0).ToString.Trim Then
                            DtRW5(2) += DecQty * DecHarga
                            DtRW5(3) += DecQty
                            i = True
                            Exit For
                        End If
                    Next
                    If i = False Then

                        ' type_cust picks the lookup: "1" uses dtbra1 column 1, "2" uses dtsup
                        ' column 1, "3" uses DtCust column 1 and "4" uses dtsls column 0. All
                        ' match on the trimmed cd_cust, and any other value leaves the name blank.
                        Select Case strtype
                            Case "1"

                                For Each DtRW6 In dtbra1.Rows
                                    If DtRW6.Item(0).ToString.Trim = strcd.Trim Then
                                        strusaha = DtRW6.Item(1)
                                        Exit For
                                    End If
                                Next

                            Case "2"
                                For Each DtRW7 In dtsup.Rows
                                    If DtRW7.Item(0).ToString.Trim = strcd.Trim Then
                                        strusaha = DtRW7.Item(1)
                                        Exit For
                                    End If
                                Next

                            Case "3"
                                ' DataTable.Select returns the rows whose kode equals cd_cust,
                                ' sorted by kode. Exit For takes the first one, and an empty
                                ' result leaves the name blank.
                                For Each DtroW1 In DtCust.Select("kode='" & strcd.Trim & "'", "kode")
                                    strusaha = DtroW1.Item(1)
                                    Exit For
                                Next

                            Case "4"
                                For Each DtroW2 In dtsls.Select("kode='" & strcd.Trim & "'", "kode")
                                    strusaha = DtroW2.Item(0)
                                    Exit For
                                Next
                        End Select

                        DtRW7 = DtSev1.NewRow
                        DtRW7(0) = strmsisdn
                        DtRW7(1) = strusaha
                        DtRW7(2) = DecQty * DecHarga
                        DtRW7(3) = DecQty
                        DtSev1.Rows.Add(DtRW7)
                    End If
                End If
            End While
            RsTmp.Close()


            DecTQty = 0
            DecRp = 0
            RowCounter = 0
            For Each DtRW In DtSev1.Rows
                RowCounter = RowCounter + 1
                DecTQty += DtRW.Item(3)
                DecRp += DtRW.Item(2)
            Next

            Dectarp = Dectarp + DecTQty
            Decarp = Decarp + DecRp

            ' Outgoing totals are subtracted from opening plus incoming. For example, 8 / 80000
            ' minus outgoing 2 / 20000 gives 6 / 60000.
            AA = AA - Dectarp
            AB = AB - Decarp


            ' The results go to the form fields Decsarp (value) and Decsaqty (quantity).
            Decsarp = AB
            Decsaqty = AA

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
            Decsarp = 0
            Decsaqty = 0
        End Try
        ' Close comes after the Try, so it runs both on success and after a caught error.
        MyCon_NOR.Close()

    End Sub
End Class
