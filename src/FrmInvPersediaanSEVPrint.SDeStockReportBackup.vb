' Builds one stock statement for a single SEV msisdn in a branch. It reads the opening balance
' from master_sev_sd, sums additions and deductions from several MySQL transaction tables over the
' chosen dates, and appends the result as labelled rows to the DtPersediaanSev table of
' DSLapInventory1. P_SDesevBackup runs every step in a fixed order on one open MySqlConnection,
' and each reader is read to the end and closed before the next command executes, because
' MySql.Data allows only one open reader per connection. It shares form-level state with the rest
' of the class: DtSev caches each msisdn's name and hrg_modal so receipts can be valued, DtSev1 is
' a scratch table regrouped per recipient for each sales section, and the date pickers and
' CboPeriod supply the date range. Running totals carry from section to section, so the closing
' balance equals the available stock (opening plus additions) minus all deductions.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports VB = Microsoft.VisualBasic
Imports System.Data
Partial Public Class FrmInvPersediaanSEVPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strbranch and strmsisdnx filter every query, while strmsisdnnm appears only in the
    ''' opening-balance label. DtPersediaanSev is appended to and never cleared here, so rows from
    ''' earlier calls stay in the table, and column 8 (strmsisdnx) tells one statement from another.
    ''' </summary>
    Sub P_SDesevBackup(ByVal strbranch As String, ByVal strmsisdnx As String, ByVal strmsisdnnm As String)
        Dim x As Boolean
        Dim StrIsi As String
        Dim dr As DataRow, dr1 As DataRow
        ' By the end, a and b hold the available quantity and value (opening plus additions), and
        ' T and W hold the deducted quantity and value. c, d and s are reused as scratch for
        ' quantities, prices and section totals.
        Dim T As Decimal, W As Decimal, a As Decimal, b As Decimal, c As Decimal, d As Decimal, s As Decimal
        Dim Stritem As Decimal
        Dim i, h As Integer
        Dim k As Short
        Dim tgl, tgl1, tgl2 As String
        Dim dt1, dt2 As Date
        Dim Strckd, strnoitem, strmsisdn, StrJudul, Strname As String
        Dim DrPst As DataRow
        Dim DtRow As DataRow
        Dim Ms_MySql As New MySqlConnection
        ' The connection is built by F_con from Strsvr, strusr, strpass and StrdbMain. It is
        ' opened inside the Try below, so a failure to connect reaches the message box rather than
        ' the caller.
        Ms_MySql = F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Dates go to MySQL as yyyy-MM-dd text parameters. tgl1 starts the range for the trhsinefa
        ' and invoice queries, and tgl starts the range for the trhsrnefa and trhsrnefb queries.
        ' Both ranges end at tgl2, and BETWEEN includes both ends.
        tgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' Needs a selected row in CboPeriod whose second cell converts to Date. This runs before
        ' the Try, so an exception here is not caught by the handler at the end.
        dt2 = CboPeriod.ActiveRow.Cells(1).Value
        tgl = dt2.ToString("yyyy-MM-dd")
        tgl2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' The same title is written into column 3 of every report row.
        StrJudul = "LAPORAN PERSEDIAAN SDe "
        Try
            Ms_MySql.Open()

            a = 0
            b = 0
            k = 0
            h = 0
            ' Opening balance. bbq is written as the opening quantity and hrg_modal as the unit
            ' price, so the opening value is their product.
            StrIsi = "SELECT `msisdn`,`name`,`bbq`,`hrg_modal`,`saldo` FROM `master_sev_sd` where `branch`=@branch and `msisdn`=@msisdn order by `name`"
            Dim cmd As New MySqlCommand(StrIsi, Ms_MySql)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            Dim dr2 As MySqlDataReader = cmd.ExecuteReader
            ' Only the first matching row is used, because of the Exit While below. If nothing
            ' matches, no opening row is written, a and b stay 0, and DtSev gains no entry for
            ' this msisdn.
            While dr2.Read()
                k += 1
                Strckd = IIf(IsDBNull(dr2("msisdn")) = True, "", dr2("msisdn"))
                Strname = IIf(IsDBNull(dr2("name")) = True, "", dr2("name"))
                ' If, unlike IIf, evaluates only the chosen branch. GetDecimal therefore runs only
                ' when the column is not null, and a null bbq or hrg_modal counts as 0.
                Stritem = If(IsDBNull(dr2("bbq")) = True, 0D, dr2.GetDecimal("bbq"))
                d = If(IsDBNull(dr2("hrg_modal")) = True, 0D, dr2.GetDecimal("hrg_modal"))
                c = Stritem

                ' x starts False on each call, so this scan only decides whether Strckd is already
                ' cached in DtSev, possibly from an earlier call. Both sides are trimmed, so
                ' surrounding spaces do not prevent a match.
                For Each dr In DtSev.Rows
                    If dr(0).ToString.Trim = Strckd.Trim Then
                        x = True
                        Exit For
                    End If
                Next
                ' Cache layout is column 0 msisdn, 1 name, 2 hrg_modal, and the receipt loops read
                ' column 2 back as the unit price. An entry that already exists keeps the price it
                ' was first stored with.
                If x = False Then
                    DrPst = DtSev.NewRow
                    DrPst(0) = Strckd
                    DrPst(1) = Strname
                    DrPst(2) = d

                    DtSev.Rows.Add(DrPst)
                End If
                ' Report row layout used throughout: 0 strcompany, 1 strperiod, 2 branch text, 3
                ' title, 4 label, 5 value, 6 quantity, 7 a flag set to 1 on headings and spacer
                ' rows, 8 the msisdn of the statement.
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr(0) = strcompany
                dr(1) = strperiod
                dr(2) = CboBra.Text
                dr(3) = StrJudul
                dr(4) = "A. SALDO AWAL SDe ( " & strmsisdnnm & " - " & Strckd & " )"
                dr(5) = c * d
                dr(6) = c
                dr(8) = strmsisdnx
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                h = DSLapInventory1.Tables("DtPersediaanSev").Rows.Count - 1
                T = c
                W = c * d

                ' Example: bbq 100 and hrg_modal 50 give an opening row of 100 units worth 5,000,
                ' and a = 100, b = 5,000 start the available totals.
                a = c
                b = c * d

                Exit While
            End While
            dr2.Close()
            ' Spacer and heading rows set column 7 to 1 and leave columns 5 and 6 unset.
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = ""
            dr(7) = 1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            'Pembelian
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = "B. PENAMBAHAN"
            dr(7) = 1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' Received transfers: trhsrnefa rows with `to`='2' addressed to this msisdn in this
            ' branch, dated from tgl through tgl2.
            StrIsi = "select `trdate`,`type`,`to_MSISDN`,`Qty` from trhsrnefa where `to`='2' and `branch`=@branch and `to_msisdn`=@msisdn AND (`trdate` BETWEEN @tgl AND @tgl2) order by `trno`"
            Dim cmd1 As New MySqlCommand(StrIsi, Ms_MySql)
            cmd1.Parameters.AddWithValue("@branch", strbranch)
            cmd1.Parameters.AddWithValue("@msisdn", strmsisdnx)
            cmd1.Parameters.AddWithValue("@tgl", tgl)
            cmd1.Parameters.AddWithValue("@tgl2", tgl2)
            Dim dr2_2a As MySqlDataReader = cmd1.ExecuteReader
            Dim Txtket As String
            'set beginning value
            Dim qty2 As Decimal = 0
            Dim txtx2 As Decimal = 0
            Dim txty1 As Decimal = 0
            Dim txtxt As Decimal = 0
            'end of set beginning value
            Dim CkdVSDT As String

            While dr2_2a.Read()
                dt1 = dr2_2a.GetDateTime("trdate")
                Txtket = IIf(IsDBNull(dr2_2a("type")) = True, "", dr2_2a("type"))
                CkdVSDT = IIf(IsDBNull(dr2_2a("to_msisdn")) = True, "", dr2_2a("to_msisdn"))
                qty2 = If(IsDBNull(dr2_2a("qty")) = True, 0D, dr2_2a.GetDecimal("qty"))
                ' Each receipt is valued at the cached hrg_modal of its to_msisdn. Because the
                ' query fixes to_msisdn to strmsisdnx, that is this msisdn's price, or 0 when
                ' DtSev has no entry for it.
                d = 0
                For Each drSev As DataRow In DtSev.Rows
                    If CkdVSDT.Trim = drSev(0).ToString.Trim Then
                        d = drSev(2)
                        Exit For
                    End If
                Next
                ' Example: a receipt of 30 units at the cached price 50 adds 30 to txty1 and 1,500
                ' to txtxt.
                txty1 += qty2
                txtxt += qty2 * d
            End While
            dr2_2a.Close()
            '<<<<<<<<<<<<<<<<< Penjualan <*)
            StrIsi = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,a.`Qty` from `trhsinefa` a where a.`branch`=a.`branch1` and (a.`jenis`='1' or a.`jenis`='3') and a.`branch`=@branch and a.`to_msisdn`=@msisdn AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            Dim cmd1_1 As New MySqlCommand(StrIsi, Ms_MySql)
            cmd1_1.Parameters.AddWithValue("@branch", strbranch)
            cmd1_1.Parameters.AddWithValue("@msisdn", strmsisdnx)
            cmd1_1.Parameters.AddWithValue("@tgl1", tgl1)
            cmd1_1.Parameters.AddWithValue("@tgl2", tgl2)
            Dim dr2_1 As MySqlDataReader = cmd1_1.ExecuteReader
            While dr2_1.Read()
                dt1 = dr2_1.GetDateTime("trdate")
                CkdVSDT = IIf(IsDBNull(dr2_1("to_MSISDN")) = True, "", dr2_1("to_MSISDN"))
                qty2 = IIf(IsDBNull(dr2_1.GetDecimal("qty")) = True, 0, dr2_1.GetDecimal("qty"))
                d = 0
                For Each drSev As DataRow In DtSev.Rows
                    If CkdVSDT.Trim = drSev(0).ToString.Trim Then
                        d = drSev(2)
                        Exit For
                    End If
                Next
                txty1 += qty2
                txtxt += qty2 * d
            End While
            dr2_1.Close()


            Dim txtTxt As Decimal = 0
            Dim QtyT As Decimal = 0
            ' "1. Terima" reports the combined total of both receipt queries.
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = "   1. Terima "
            dr(5) = txtxt
            dr(6) = txty1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' QtyT and txtTxt gather all additions for the "Jumlah Penambahan" subtotal.
            QtyT += txty1
            txtTxt += txtxt
            'selesai penjualan >)
            StrIsi = "select `trdate`,`to_MSISDN`,`Qty` from trhsrnefb where `to`='2' and `branch`=@branch AND `to_msisdn`=@msisdn AND (`trdate` BETWEEN @tgl AND @tgl2) order by `trno`"
            Dim cmd4 As New MySqlCommand(StrIsi, Ms_MySql)
            cmd4.Parameters.AddWithValue("@branch", strbranch)
            cmd4.Parameters.AddWithValue("@msisdn", strmsisdnx)
            cmd4.Parameters.AddWithValue("@tgl", tgl)
            cmd4.Parameters.AddWithValue("@tgl2", tgl2)
            Dim dr4 As MySqlDataReader = cmd4.ExecuteReader
            ' Reset so the bonus row shows only trhsrnefb amounts, not the Terima totals as well.
            txty1 = 0
            txtxt = 0
            While dr4.Read()
                dt1 = dr4.GetDateTime("trdate")
                CkdVSDT = IIf(IsDBNull(dr4("to_msisdn")) = True, "", dr4("to_msisdn"))
                d = 0
                qty2 = IIf(IsDBNull(dr4.GetDecimal("qty")) = True, 0, dr4.GetDecimal("qty"))
                d = 0
                For Each drSev As DataRow In DtSev.Rows
                    If CkdVSDT.Trim = drSev(0).ToString.Trim Then
                        d = drSev(2)
                        Exit For
                    End If
                Next
                txty1 += qty2
                txtxt += qty2 * d
            End While
            dr4.Close()
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = "   2. Bonus ISAT"
            dr(5) = txtxt
            dr(6) = txty1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            T += txty1
            W += txtxt
            QtyT += txty1
            txtTxt += txtxt
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            ' The additions subtotal is Terima plus Bonus.
            dr(4) = "      Jumlah Penambahan"
            dr(5) = txtTxt
            dr(6) = QtyT
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' Available stock is opening plus all additions. Continuing the example with a bonus
            ' of 10 units: 100 + 30 + 10 = 140 units, and 5,000 + 1,500 + 500 = 7,000.
            a += QtyT
            b += txtTxt
            QtyT += QtyT
            txtTxt += txtTxt
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = ""
            dr(7) = 1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = "C. SEV SDe Tersedia "
            dr(5) = b
            dr(6) = a
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)

            ' datax and Datay keep the available quantity and value, and the closing balance is
            ' taken from them after all deductions.
            Dim datax, Datay As Decimal
            datax = a
            Datay = b

            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = ""
            dr(7) = 1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            'Penjualan
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = "D. PENGURANGAN"
            dr(7) = 1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = " D1. Penjualan ke SDc"
            dr(7) = 1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' D1, sales to SDc: trhsinefa rows with jenis '5' sent from this msisdn, joined to
            ' master_sev_sd on the recipient. The joined hrg_modal is therefore the recipient's
            ' price, and each transfer is valued with it, not with this msisdn's price.
            StrIsi = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_sd` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='5' and a.`branch`=@branch AND a.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            Dim cmdkd As New MySqlCommand(StrIsi, Ms_MySql)
            cmdkd.Parameters.AddWithValue("@branch", strbranch)
            cmdkd.Parameters.AddWithValue("@msisdn", strmsisdnx)
            cmdkd.Parameters.AddWithValue("@tgl1", tgl1)
            cmdkd.Parameters.AddWithValue("@tgl2", tgl2)
            Dim dr2_3 As MySqlDataReader = cmdkd.ExecuteReader
            ' DtSev1 groups by recipient msisdn (column 0), with name, value and quantity in
            ' columns 1 to 3. It is cleared before each sales section so that one section's
            ' recipients do not appear in the next.
            DtSev1.Rows.Clear()
            While dr2_3.Read()
                dt1 = dr2_3.GetDateTime("trdate")
                Strname = IIf(IsDBNull(dr2_3("name")) = True, "", dr2_3("name"))
                strnoitem = IIf(IsDBNull(dr2_3("to_MSISDN")) = True, "", dr2_3("to_MSISDN"))
                s = IIf(IsDBNull(dr2_3.GetDecimal("qty")) = True, 0, dr2_3.GetDecimal("qty"))
                d = If(IsDBNull(dr2_3("hrg_modal")) = True, 0D, dr2_3.GetDecimal("hrg_modal"))
                ' x is reset for each transaction because it records whether this recipient
                ' already has a group row.
                x = False
                For Each DtRow In DtSev1.Rows
                    If strnoitem.Trim = DtRow(0).ToString.Trim Then
                        ' Example: transfers of 10 and 5 units to the same recipient with
                        ' hrg_modal 20 end up as one group row of 15 units worth 300.
                        DtRow(2) += s * d
                        DtRow(3) += s
                        x = True
                        Exit For
                    End If
                Next
                If Not x Then
                    DrPst = DtSev1.NewRow
                    DrPst(0) = strnoitem
                    DrPst(1) = Strname
                    DrPst(2) = s * d
                    DrPst(3) = s

                    DtSev1.Rows.Add(DrPst)
                End If
            End While
            dr2_3.Close()
            ' Invoice top-ups with topup_type '6' from this msisdn to SDc recipients are merged
            ' into the same per-recipient groups. They are valued at the paid amount Bayar rather
            ' than quantity times hrg_modal, and they are dated by the invoice header's trdate.
            StrIsi = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_sd` c where " &
            " a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='6' AND a.`branch`=@branch AND b.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            Dim cmdkd_1 As New MySqlCommand(StrIsi, Ms_MySql)
            cmdkd_1.Parameters.AddWithValue("@branch", strbranch)
            cmdkd_1.Parameters.AddWithValue("@msisdn", strmsisdnx)
            cmdkd_1.Parameters.AddWithValue("@tgl1", tgl1)
            cmdkd_1.Parameters.AddWithValue("@tgl2", tgl2)
            Dim dr2_3_1 As MySqlDataReader = cmdkd_1.ExecuteReader
            While dr2_3_1.Read()
                dt1 = dr2_3_1.GetDateTime("trdate")
                strnoitem = IIf(IsDBNull(dr2_3_1("to_MSISDN")) = True, "", dr2_3_1("to_MSISDN"))
                s = IIf(IsDBNull(dr2_3_1.GetDecimal("qty")) = True, 0, dr2_3_1.GetDecimal("qty"))
                Strname = IIf(IsDBNull(dr2_3_1("name")) = True, "", dr2_3_1("name"))
                c = IIf(IsDBNull(dr2_3_1.GetDecimal("bayar")) = True, 0, dr2_3_1.GetDecimal("bayar"))
                x = False
                For Each DtRow In DtSev1.Rows
                    If strnoitem.Trim = DtRow(0).ToString.Trim Then
                        DtRow(2) += c
                        DtRow(3) += s
                        x = True
                        Exit For
                    End If
                Next
                If Not x Then
                    DrPst = DtSev1.NewRow
                    DrPst(0) = strnoitem
                    DrPst(1) = Strname
                    DrPst(2) = c
                    DrPst(3) = s

                    DtSev1.Rows.Add(DrPst)
                End If
            End While
            dr2_3_1.Close()
            c = 0
            d = 0
            i = 0
            ' Each group becomes one report line, in the order the groups were first created. c
            ' and d, reset just above, sum the section's value and quantity for the subtotal row.
            For Each DtRow1 As DataRow In DtSev1.Rows
                i += 1
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr(0) = strcompany
                dr(1) = strperiod
                dr(2) = CboBra.Text
                dr(3) = StrJudul
                ' The label is indented three spaces, followed by the running number and the
                ' recipient's name. Numbering restarts at 1 in each section because i is reset
                ' before each loop.
                dr(4) = "   " & i & ". " & DtRow1(1)
                dr(5) = DtRow1(2)
                dr(6) = DtRow1(3)
                dr(8) = strmsisdnx
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                d += DtRow1(3)
                c += DtRow1(2)
            Next
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = "      Jumlah Penjualan SDc"
            dr(5) = c
            dr(6) = d
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' The deduction totals start from the D1 subtotal, and whatever T and W held before is
            ' replaced.
            T = d
            W = c
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = ""
            dr(7) = 1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = " D2. Penjualan ke RSe"
            dr(7) = 1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' D2, sales to RSe: the same two-source grouping as D1, but recipients come from
            ' master_sev_rs, using trhsinefa jenis '2' and invoice topup_type '4'.
            StrIsi = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_rs` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='2' and a.`branch`=@branch AND a.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            Dim cmdkd_2 As New MySqlCommand(StrIsi, Ms_MySql)
            cmdkd_2.Parameters.AddWithValue("@branch", strbranch)
            cmdkd_2.Parameters.AddWithValue("@msisdn", strmsisdnx)
            cmdkd_2.Parameters.AddWithValue("@tgl1", tgl1)
            cmdkd_2.Parameters.AddWithValue("@tgl2", tgl2)
            Dim dr2_3_2 As MySqlDataReader = cmdkd_2.ExecuteReader
            ' Cleared so that D1's groups are not listed again under D2.
            DtSev1.Rows.Clear()
            While dr2_3_2.Read()
                dt1 = dr2_3_2.GetDateTime("trdate")
                strnoitem = IIf(IsDBNull(dr2_3_2("to_MSISDN")) = True, "", dr2_3_2("to_MSISDN"))
                Strname = IIf(IsDBNull(dr2_3_2("name")) = True, "", dr2_3_2("name"))
                s = IIf(IsDBNull(dr2_3_2.GetDecimal("qty")) = True, 0, dr2_3_2.GetDecimal("qty"))
                d = IIf(IsDBNull(dr2_3_2.GetDecimal("hrg_modal")) = True, 0, dr2_3_2.GetDecimal("hrg_modal"))
                x = False
                For Each DtRow In DtSev1.Rows
                    If strnoitem.Trim = DtRow(0).ToString.Trim Then
                        DtRow(2) += s * d
                        DtRow(3) += s
                        x = True
                        Exit For
                    End If
                Next
                If Not x Then
                    DrPst = DtSev1.NewRow
                    DrPst(0) = strnoitem
                    DrPst(1) = Strname
                    DrPst(2) = s * d
                    DrPst(3) = s
                    DtSev1.Rows.Add(DrPst)
                End If

            End While
            dr2_3_2.Close()
            StrIsi = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_rs` c where " &
            " a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='4' AND a.`branch`=@branch AND b.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            Dim cmdkd_3 As New MySqlCommand(StrIsi, Ms_MySql)
            cmdkd_3.Parameters.AddWithValue("@branch", strbranch)
            cmdkd_3.Parameters.AddWithValue("@msisdn", strmsisdnx)
            cmdkd_3.Parameters.AddWithValue("@tgl1", tgl1)
            cmdkd_3.Parameters.AddWithValue("@tgl2", tgl2)
            Dim dr2_3_3 As MySqlDataReader = cmdkd_3.ExecuteReader
            While dr2_3_3.Read()
                dt1 = dr2_3_3.GetDateTime("trdate")
                strnoitem = IIf(IsDBNull(dr2_3_3("to_MSISDN")) = True, "", dr2_3_3("to_MSISDN"))
                s = IIf(IsDBNull(dr2_3_3.GetDecimal("qty")) = True, 0, dr2_3_3.GetDecimal("qty"))
                Strname = IIf(IsDBNull(dr2_3_3("name")) = True, "", dr2_3_3("name"))
                c = IIf(IsDBNull(dr2_3_3.GetDecimal("bayar")) = True, 0, dr2_3_3.GetDecimal("bayar"))
                x = False
                For Each DtRow In DtSev1.Rows
                    If strnoitem.Trim = DtRow(0).ToString.Trim Then
                        DtRow(2) += c
                        DtRow(3) += s
                        x = True
                        Exit For
                    End If
                Next
                If Not x Then
                    DrPst = DtSev1.NewRow
                    DrPst(0) = strnoitem
                    DrPst(1) = Strname
                    DrPst(2) = c
                    DrPst(3) = s
                    DtSev1.Rows.Add(DrPst)
                End If
            End While
            dr2_3_3.Close()
            c = 0
            d = 0
            i = 0
            For Each DtRow1 As DataRow In DtSev1.Rows
                i += 1
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr(0) = strcompany
                dr(1) = strperiod
                dr(2) = CboBra.Text
                dr(3) = StrJudul
                dr(4) = "   " & i & ". " & DtRow1(1)
                dr(5) = DtRow1(2)
                dr(6) = DtRow1(3)
                dr(8) = strmsisdnx
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                d += DtRow1(3)
                c += DtRow1(2)
            Next
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = "      Jumlah Penjualan Rse"
            dr(5) = c
            dr(6) = d
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' The D2 subtotal is added to the running deductions.
            T = T + d
            W = W + c
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = ""
            dr(7) = 1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = " D3. Penjualan ke RSc"
            dr(7) = 1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' D3, sales to RSc: trhsinefa jenis '6' and invoice topup_type '3', again with
            ' recipients from master_sev_rs.
            StrIsi = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_rs` b where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='6' and a.`branch`=@branch AND a.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            Dim cmdkd_4 As New MySqlCommand(StrIsi, Ms_MySql)
            cmdkd_4.Parameters.AddWithValue("@branch", strbranch)
            cmdkd_4.Parameters.AddWithValue("@msisdn", strmsisdnx)
            cmdkd_4.Parameters.AddWithValue("@tgl1", tgl1)
            cmdkd_4.Parameters.AddWithValue("@tgl2", tgl2)
            Dim dr2_3_4 As MySqlDataReader = cmdkd_4.ExecuteReader
            ' Cleared so that D2's groups are not listed again under D3.
            DtSev1.Rows.Clear()
            While dr2_3_4.Read()
                dt1 = dr2_3_4.GetDateTime("trdate")
                strnoitem = IIf(IsDBNull(dr2_3_4("to_MSISDN")) = True, "", dr2_3_4("to_MSISDN"))
                s = IIf(IsDBNull(dr2_3_4.GetDecimal("qty")) = True, 0, dr2_3_4.GetDecimal("qty"))
                d = IIf(IsDBNull(dr2_3_4.GetDecimal("hrg_modal")) = True, 0, dr2_3_4.GetDecimal("hrg_modal"))
                Strname = IIf(IsDBNull(dr2_3_4("name")) = True, "", dr2_3_4("name"))
                x = False
                For Each DtRow In DtSev1.Rows
                    If strnoitem.Trim = DtRow(0).ToString.Trim Then
                        DtRow(2) += s * d
                        DtRow(3) += s
                        x = True
                        Exit For
                    End If
                Next
                If Not x Then
                    DrPst = DtSev1.NewRow
                    DrPst(0) = strnoitem
                    DrPst(1) = Strname
                    DrPst(2) = s * d
                    DrPst(3) = s
                    DtSev1.Rows.Add(DrPst)
                End If
            End While
            dr2_3_4.Close()
            ' Merges the topup_type '3' invoice lines into the D3 groups, valued at Bayar like the
            ' other invoice sources.
            StrIsi = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`,b.`Qty`,b.`Bayar`,c.`name` from trhinvfa a,trdinvfb b,`master_sev_rs` c where " &
              " a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='3' AND a.`branch`=@branch AND b.`from_msisdn`=@msisdn AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
            Dim cmdkd_5 As New MySqlCommand(StrIsi, Ms_MySql)
            cmdkd_5.Parameters.AddWithValue("@branch", strbranch)
            cmdkd_5.Parameters.AddWithValue("@msisdn", strmsisdnx)
            cmdkd_5.Parameters.AddWithValue("@tgl1", tgl1)
            cmdkd_5.Parameters.AddWithValue("@tgl2", tgl2)
            Dim dr2_3_5 As MySqlDataReader = cmdkd_5.ExecuteReader
            While dr2_3_5.Read()
                dt1 = dr2_3_5.GetDateTime("trdate")
                strnoitem = IIf(IsDBNull(dr2_3_5("to_MSISDN")) = True, "", dr2_3_5("to_MSISDN"))
                s = IIf(IsDBNull(dr2_3_5.GetDecimal("qty")) = True, 0, dr2_3_5.GetDecimal("qty"))
                Strname = IIf(IsDBNull(dr2_3_5("name")) = True, "", dr2_3_5("name"))
                c = IIf(IsDBNull(dr2_3_5.GetDecimal("bayar")) = True, 0, dr2_3_5.GetDecimal("bayar"))
                x = False
                For Each DtRow In DtSev1.Rows
                    If strnoitem.Trim = DtRow(0).ToString.Trim Then
                        DtRow(2) += c
                        DtRow(3) += s
                        x = True
                        Exit For
                    End If
                Next
                If Not x Then
                    DrPst = DtSev1.NewRow
                    DrPst(0) = strnoitem
                    DrPst(1) = Strname
                    DrPst(2) = c
                    DrPst(3) = s
                    DtSev1.Rows.Add(DrPst)
                End If
            End While
            dr2_3_5.Close()
            c = 0
            d = 0
            i = 0
            For Each DtRow1 As DataRow In DtSev1.Rows
                i += 1
                dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
                dr(0) = strcompany
                dr(1) = strperiod
                dr(2) = CboBra.Text
                dr(3) = StrJudul
                dr(4) = "   " & i & ". " & DtRow1(1)
                dr(5) = DtRow1(2)
                dr(6) = DtRow1(3)
                dr(8) = strmsisdnx
                DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
                d += DtRow1(3)
                c += DtRow1(2)
            Next
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = "      Jumlah Penjualan Rsc"
            dr(5) = c
            dr(6) = d
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' After this, T and W are the sum of the D1, D2 and D3 subtotals.
            T = T + d
            W = W + c
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            ' "Jumlah Pengurangan SEV" shows the combined deductions of all three sales sections.
            dr(4) = "      Jumlah Pengurangan SEV"
            dr(5) = W
            dr(6) = T
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = ""
            dr(7) = 1
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
            ' Closing balance is available stock minus deductions. Example: 140 units worth 7,000,
            ' less 60 units worth 3,200, leaves 80 units worth 3,800. Values mix hrg_modal-based
            ' and Bayar-based amounts, so the closing value need not equal the closing quantity
            ' times a single price.
            datax -= T
            Datay -= W
            dr = DSLapInventory1.Tables("DtPersediaanSev").NewRow
            dr(0) = strcompany
            dr(1) = strperiod
            dr(2) = CboBra.Text
            dr(3) = StrJudul
            dr(4) = "E. SALDO AKHIR SDe"
            dr(5) = Datay
            dr(6) = datax
            dr(8) = strmsisdnx
            DSLapInventory1.Tables("DtPersediaanSev").Rows.Add(dr)
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs on both the normal and the error path, because the Catch handles the exception and
        ' does not rethrow it.
        Ms_MySql.Close()
    End Sub
End Class
