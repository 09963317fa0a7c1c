' Computes an opening stock quantity and value for one branch and leaves them in Decsaqty and
' Decsarp. P_TLDsevsa reads the first master_sev_tld row to get a starting quantity, value and
' unit cost. It adds two transfer totals to form a base, then runs a series of transaction queries
' over the period from the CboPeriod date to DTPTgl1. In each query, only rows dated before the
' DTPTgl1 day are totalled, and those totals are subtracted from the base. DtSev keeps per-item
' cost for the whole call, while DtSev1 is a scratch table for per-item sums that is cleared and
' reused between queries.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Partial Public Class FrmInvPersediaanSEVPrint
    Inherits System.Windows.Forms.Form

    Public Sub P_TLDsevsa(ByVal strbranch As String)

        Dim valid As Boolean
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection
        ' The connection actually used is the one returned by NorneMex1.F_con for StrdbMain. It is
        ' opened inside the Try and closed after it on both the normal and the Catch path.
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim strtgl1, strtgl2, strtgl As String
        Dim dtmtgl As Date
        ' strtgl1 (DTPTgl1) is the upper bound and strtgl2 (the CboPeriod date) is the lower bound
        ' of every BETWEEN below. Both are formatted yyyy-MM-dd so MySQL compares them as dates.
        strtgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        dtmtgl = CboPeriod.ActiveRow.Cells(1).Value
        strtgl2 = dtmtgl.ToString("yyyy-MM-dd")
        strtgl = DTPTgl2.Value.ToString("yyyy-MM-dd")

        Dim Strjdul As String = "LAPORAN PERSEDIAAN TLD"
        Dim strsql As String
        Dim cmd As MySqlCommand
        Dim dr As MySqlDataReader
        ' The results are zeroed before any work. The Catch zeroes them again, so a failed run
        ' never leaves figures from an earlier call.
        Decsarp = 0
        Decsaqty = 0

        Try
            cn.Open()

            Dim strPdt, strDpdt As String
            Dim DrupBp, bpplist As DataRow
            Dim Decapreq, Decsaldoreq, Decrp, decPdt As Decimal
            Dim Decrpawal, Decsawal, Decaqty As Decimal
            Dim Decsaqtyawal, Decsarpawal As Decimal
            Dim shrno As Short

            'TL Stock Saldo Awal
            shrno = 0
            ' DtSev is cleared here and filled only by the loop below, with code, name and unit
            ' cost in columns 0 to 2. The later trhsrnefb block looks up cost in it by code.
            DtSev.Rows.Clear()
            strsql = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_tld` where `branch`=@branch order by `name`"
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            dr = cmd.ExecuteReader
            ' Rows come ordered by name, but the Exit While at the end of the body stops after the
            ' first row. Only that row supplies the starting figures and the single DtSev entry.
            While dr.Read

                shrno = shrno + 1
                ' DBNull columns turn into an empty string or 0D, so later arithmetic and Trim
                ' calls never see DBNull.
                strPdt = IIf(IsDBNull(dr.Item("msisdn")), "", dr.Item("msisdn"))
                strDpdt = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                Decapreq = If(IsDBNull(dr.Item("bbq")), 0D, dr.GetDecimal("bbq"))
                Decsaldoreq = If(IsDBNull(dr.Item("bbq_rp")), 0D, dr.GetDecimal("bbq_rp"))
                Decrp = If(IsDBNull(dr.Item("hrg_modal")), 0D, dr.GetDecimal("hrg_modal"))
                ' A positive hrg_modal is divided by 1.1, e.g. 11000 becomes 10000. Zero or
                ' negative values are kept as read. Decrpawal holds this cost as the unit rate for
                ' most later blocks.
                If Decrp > 0 Then
                    Decrp = Decrp / 1.1
                End If
                Decrpawal = Decrp
                decPdt = Decapreq

                ' DtSev was just cleared and valid starts False, so this search finds nothing and
                ' the first master row is always added.
                For Each bpplist In DtSev.Rows
                    If bpplist(0).ToString.Trim = strPdt.Trim Then
                        valid = True
                        Exit For
                    End If
                Next
                If Not valid Then
                    DrupBp = DtSev.NewRow
                    DrupBp(0) = strPdt
                    DrupBp(1) = strDpdt
                    DrupBp(2) = Decrp
                    DtSev.Rows.Add(DrupBp)
                End If

                Decaqty = decPdt
                ' The starting value is bbq_rp when it is positive, otherwise quantity times cost.
                ' For example, bbq 5, cost 10000 and bbq_rp 0 give 50000.
                If Decsaldoreq > 0 Then
                    Decsawal = Decsaldoreq
                Else
                    Decsawal = decPdt * Decrp
                End If

                ' Decsaqtyawal and Decsarpawal repeat the same start figures. These copies, not
                ' Decaqty and Decsawal, become the base of the final subtraction.
                Decsaqtyawal = decPdt
                If Decsaldoreq > 0 Then
                    Decsarpawal = Decsaldoreq
                Else
                    Decsarpawal = decPdt * Decrp
                End If
                Exit While
            End While
            dr.Close()

            'TL Stock
            strsql = "select `trdate`,`type`,`to_MSISDN`,`Qty` from trhsrnefa where `to`='1' and `branch`=@branch " & _
                     " AND (`trdate` BETWEEN @tgl2 AND @tgl1) order by `trno`"
            ' For trhsrnefa, each kept row adds its qty to decQtyb and qty times the starting cost
            ' to decsarpb. For example, qty 3 at 10000 adds 3 and 30000.
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl2", strtgl2)
            cmd.Parameters.AddWithValue("@tgl1", strtgl1)
            dr = cmd.ExecuteReader
            Dim strtype As String
            Dim dtmtglb As Date
            Dim decQtyb, decsarpb As Decimal

            decQtyb = 0
            decsarpb = 0
            While dr.Read

                ' trdate is read without a DBNull check, so a null date raises an exception that
                ' the Catch turns into zero results.
                dtmtglb = dr.GetDateTime("trdate")
                strtype = IIf(IsDBNull(dr.Item("type")), "", dr.Item("type"))
                strPdt = IIf(IsDBNull(dr.Item("to_msisdn")), "", dr.Item("to_msisdn"))
                decPdt = If(IsDBNull(dr.Item("qty")), 0D, dr.GetDecimal("qty"))

                ' BETWEEN in SQL lets in rows dated on the report start day itself. This check
                ' keeps a row only if its trdate is earlier than the day picked in DTPTgl1.
                If dtmtglb < DTPTgl1.Value.Date Then
                    Decrp = Decrpawal
                    decQtyb = decQtyb + decPdt
                    decsarpb = decsarpb + (decPdt * Decrp)
                End If

            End While
            dr.Close()

            Dim decqty, decrptot, decsaqtyakhir, decsarpakhir As Decimal
            decqty = 0
            decrptot = 0

            ' decqty and decrptot carry the first transfer totals so the second query's totals can
            ' be added to them.
            decqty = decqty + decQtyb
            decrptot = decrptot + decsarpb

            strsql = "select `trdate`,`to_MSISDN`,`Qty` from trhsrnefb where `to`='1' and `branch`=@branch " & _
                     " AND (`trdate` BETWEEN @tgl2 AND @tgl1) order by `trno`"
            ' For trhsrnefb, the value total grows by the quantity itself, with no cost factor. A
            ' row with qty 4 adds 4 to both decQtyb and decsarpb.
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl2", strtgl2)
            cmd.Parameters.AddWithValue("@tgl1", strtgl1)
            dr = cmd.ExecuteReader
            decQtyb = 0
            decsarpb = 0
            While dr.Read

                dtmtglb = dr.GetDateTime("trdate")
                strPdt = IIf(IsDBNull(dr.Item("to_msisdn")), "", dr.Item("to_msisdn"))
                Decrp = 0
                decPdt = If(IsDBNull(dr.Item("qty")), 0D, dr.GetDecimal("qty"))

                If dtmtglb < DTPTgl1.Value.Date Then
                    decQtyb = decQtyb + decPdt
                    decsarpb = decsarpb + decPdt
                End If

            End While
            dr.Close()

            Decaqty = Decaqty + decQtyb
            Decsawal = Decsawal + decsarpb
            decqty = decqty + decQtyb
            decrptot = decrptot + decsarpb
            ' The base is the master figures plus both transfer totals. For example, master qty 5,
            ' first query 3 and second query 4 give decqty 7, so Decsaqtyawal becomes 12.
            Decsaqtyawal = Decsaqtyawal + decqty
            Decsarpawal = Decsarpawal + decrptot
            decqty = decqty + decqty
            decrptot = decrptot + decrptot

            ' decsaqtyakhir and decsarpakhir start from the base and receive the single
            ' subtraction at the end of the Try.
            decsaqtyakhir = Decsaqtyawal
            decsarpakhir = Decsarpawal
            ' DtSev1 is emptied so the per-item sums that follow start from nothing.
            DtSev1.Rows.Clear()
            strsql = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`," & _
                                        "b.`Qty`,b.`Bayar`,c.`name` " & _
                         "from trhinvfa a,trdinvfb b,`master_sev_tld` c " & _
                        "where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` " & _
                        "and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='7' AND a.`branch`=@branch " & _
                     " AND (a.`trdate` BETWEEN @tgl2 AND @tgl1) order by a.`trno`"
            ' The query joins trhinvfa headers to trdinvfb details and master_sev_tld names by
            ' branch and code, keeping topup_type 7. In DtSev1, column 2 gathers value and column
            ' 3 gathers quantity per to_MSISDN.
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl2", strtgl2)
            cmd.Parameters.AddWithValue("@tgl1", strtgl1)
            dr = cmd.ExecuteReader
            Dim DrupBp1, bpplist1 As DataRow
            While dr.Read
                dtmtglb = dr.GetDateTime("trdate")
                strPdt = IIf(IsDBNull(dr.Item("to_MSISDN")), "", dr.Item("to_MSISDN"))
                decPdt = If(IsDBNull(dr.Item("qty")), 0D, dr.GetDecimal("qty"))
                strDpdt = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))

                ' Every item here is valued at the one cost taken from the first master row, not
                ' at a per-item cost.
                Decrp = Decrpawal
                valid = False

                If dtmtglb < DTPTgl1.Value.Date Then
                    ' A linear search on the trimmed code either adds into the matching row or
                    ' appends a new one. The cost grows with the number of distinct codes already
                    ' present.
                    For Each bpplist1 In DtSev1.Rows
                        If strPdt.Trim = bpplist1(0).ToString.Trim Then
                            bpplist1(2) += decPdt * Decrp
                            bpplist1(3) += decPdt
                            valid = True
                            Exit For
                        End If
                    Next
                    If Not valid Then
                        DrupBp1 = DtSev1.NewRow
                        DrupBp1(0) = strPdt
                        DrupBp1(1) = strDpdt
                        DrupBp1(2) = decPdt * Decrp
                        DrupBp1(3) = decPdt
                        DtSev1.Rows.Add(DrupBp1)
                    End If

                End If
            End While
            dr.Close()

            decqty = 0
            decrptot = 0

            Dim intno As Integer
            Dim ddr As DataRow
            intno = 0
            ' The per-item rows are summed. The sum replaces, rather than adds to, Decaqty and
            ' Decsawal, so from here they hold only what the later blocks subtract.
            For Each ddr In DtSev1.Rows

                decqty += ddr(3)
                decrptot += ddr(2)
            Next
            Decaqty = decqty
            Decsawal = decrptot
            DtSev1.Rows.Clear()

            'TL Retur Konsinyasi

            strsql = "select a.`trno`,a.`trdate`,a.`produk`,b.`name`,a.`rp` from `trhsinefb` a,`master_sev_tld` b " & _
                     "where a.`branch`=b.`branch` and a.`produk`=b.`MSISDN` and a.`jenis`='2' " & _
                     "and a.`branch`=@branch " & _
                     " AND (a.`trdate` BETWEEN @tgl2 AND @tgl1) order by a.`trno`"
            ' For trhsinefb rows with jenis 2, each kept row adds its rp amount to the value
            ' column and 0 to quantity. For example, rp 25000 adds 25000 value and no quantity.
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl2", strtgl2)
            cmd.Parameters.AddWithValue("@tgl1", strtgl1)
            dr = cmd.ExecuteReader

            While dr.Read

                dtmtglb = dr.GetDateTime("trdate")
                strPdt = IIf(IsDBNull(dr.Item("produk")), "", dr.Item("produk"))
                strDpdt = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                decPdt = If(IsDBNull(dr.Item("rp")), 0D, dr.GetDecimal("rp"))
                Decrp = Decrpawal
                valid = False
                If dtmtglb < DTPTgl1.Value.Date Then
                    For Each bpplist1 In DtSev1.Rows
                        If strPdt.Trim = bpplist1(0).ToString.Trim Then
                            bpplist1(2) += decPdt
                            bpplist1(3) += 0
                            valid = True
                            Exit For
                        End If
                    Next
                    If Not valid Then
                        DrupBp1 = DtSev1.NewRow
                        DrupBp1(0) = strPdt
                        DrupBp1(1) = strDpdt
                        DrupBp1(2) = decPdt
                        DrupBp1(3) = 0
                        DtSev1.Rows.Add(DrupBp1)
                    End If
                End If

            End While
            ' DtSev1 is not cleared after this block. The next block adds into the same per-item
            ' rows, and both are totalled together in the loop after it.
            dr.Close()

            'TL STOCK
            strsql = "select a.`trdate`,a.`to_MSISDN`,b.`name`,a.`Qty` from trhsrnefb a,`master_sev_tld` b " & _
                               "where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`to`='1' and a.`branch`=@branch " & _
                               " AND (a.`trdate` BETWEEN @tgl2 AND @tgl1) order by a.`trno`"
            ' For trhsrnefb joined to master_sev_tld, the item's unit cost comes from DtSev by
            ' trimmed code, or 0 when the code is absent. GoTo jump leaves the search at the first
            ' match.
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl2", strtgl2)
            cmd.Parameters.AddWithValue("@tgl1", strtgl1)
            dr = cmd.ExecuteReader
            Dim decQtyawal, decsastokawal As Decimal
            decQtyb = 0
            decsarpb = 0
            While dr.Read
                dtmtglb = dr.GetDateTime("trdate")
                strPdt = IIf(IsDBNull(dr.Item("to_msisdn")), "", dr.Item("to_msisdn"))
                strDpdt = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                decPdt = If(IsDBNull(dr.Item("qty")), 0D, dr.GetDecimal("qty"))
                Decrp = 0
                For Each bpplist In DtSev.Rows
                    If strPdt.Trim = bpplist(0).ToString.Trim Then
                        Decrp = bpplist(2)
                        GoTo jump
                    End If
                Next
jump:
                decsastokawal = 0
                decQtyawal = 0
                ' decQtyawal is quantity minus quantity times cost, and it goes into the value
                ' column. For example, qty 2 at cost 10000 gives 20000 and then -19998. With cost
                ' 0 it equals the quantity.
                decsastokawal = decPdt * Decrp
                decQtyawal = decPdt - decsastokawal

                valid = False
                If dtmtglb < DTPTgl1.Value.Date Then
                    For Each bpplist1 In DtSev1.Rows
                        If strPdt.Trim = bpplist1(0).ToString.Trim Then
                            bpplist1(2) += decQtyawal
                            bpplist1(3) += 0
                            valid = True
                            Exit For
                        End If
                    Next
                    If Not valid Then
                        DrupBp1 = DtSev1.NewRow
                        DrupBp1(0) = strPdt
                        DrupBp1(1) = strDpdt
                        DrupBp1(2) = decQtyawal
                        DrupBp1(3) = 0
                        DtSev1.Rows.Add(DrupBp1)
                    End If
                End If

            End While
            dr.Close()
            decqty = 0
            decrptot = 0
            intno = 0
            ' These sums cover both the return rows and the transfer rows above. They are added to
            ' Decaqty and Decsawal before DtSev1 is cleared.
            For Each bpplist In DtSev1.Rows
                intno += 1
                decqty += bpplist(3)
                decrptot += bpplist(2)
            Next
            Decaqty = Decaqty + decqty
            Decsawal = Decsawal + decrptot
            DtSev1.Rows.Clear()

            'TL Penjualan retail
            strsql = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`," & _
                                        "b.`Qty`,b.`Bayar`,c.`name` " & _
                         "from trhinvfa a,trdinvfb b,`master_sev_sd` c " & _
                        "where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` " & _
                        "and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='2' AND a.`branch`=@branch " & _
                     " AND (a.`trdate` BETWEEN @tgl2 AND @tgl1) order by a.`trno`"
            ' The same per-item pattern repeats for trhinvfa and trdinvfb joined to master_sev_sd
            ' with topup_type 2. Value is qty times the starting cost.
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl2", strtgl2)
            cmd.Parameters.AddWithValue("@tgl1", strtgl1)
            dr = cmd.ExecuteReader
            While dr.Read
                dtmtglb = dr.GetDateTime("trdate")
                strPdt = IIf(IsDBNull(dr.Item("to_MSISDN")), "", dr.Item("to_MSISDN"))
                decPdt = If(IsDBNull(dr.Item("qty")), 0D, dr.GetDecimal("qty"))
                strDpdt = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))

                Decrp = Decrpawal

                valid = False

                If dtmtglb < DTPTgl1.Value.Date Then
                    For Each bpplist1 In DtSev1.Rows
                        If strPdt.Trim = bpplist1(0).ToString.Trim Then
                            bpplist1(2) += decPdt * Decrp
                            bpplist1(3) += decPdt
                            valid = True
                            Exit For
                        End If
                    Next
                    If Not valid Then
                        DrupBp1 = DtSev1.NewRow
                        DrupBp1(0) = strPdt
                        DrupBp1(1) = strDpdt
                        DrupBp1(2) = decPdt * Decrp
                        DrupBp1(3) = decPdt
                        DtSev1.Rows.Add(DrupBp1)
                    End If

                End If

            End While
            dr.Close()

            decqty = 0
            decrptot = 0

            ' This block's totals are added to the amounts to subtract, and then DtSev1 is cleared
            ' for the next query.
            For Each bpplist In DtSev1.Rows
                decqty += bpplist(3)
                decrptot += bpplist(2)
            Next
            Decaqty = Decaqty + decqty
            Decsawal = Decsawal + decrptot
            DtSev1.Rows.Clear()

            strsql = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_sd` b " & _
                     "where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='1' and a.`branch`=@branch " & _
                     " AND (a.`trdate` BETWEEN @tgl2 AND @tgl1) order by a.`trno`"
            ' For trhsinefa rows with jenis 1 joined to master_sev_sd, quantity is summed and
            ' valued at Decrpawal. The selected hrg_modal column is not read.
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl2", strtgl2)
            cmd.Parameters.AddWithValue("@tgl1", strtgl1)
            dr = cmd.ExecuteReader
            While dr.Read
                dtmtglb = dr.GetDateTime("trdate")
                strPdt = IIf(IsDBNull(dr.Item("to_MSISDN")), "", dr.Item("to_MSISDN"))
                strDpdt = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                decPdt = If(IsDBNull(dr.Item("qty")), 0D, dr.GetDecimal("qty"))

                Decrp = Decrpawal

                valid = False

                If dtmtglb < DTPTgl1.Value.Date Then
                    For Each bpplist1 In DtSev1.Rows
                        If strPdt.Trim = bpplist1(0).ToString.Trim Then
                            bpplist1(2) += decPdt * Decrp
                            bpplist1(3) += decPdt
                            valid = True
                            Exit For
                        End If
                    Next
                    If Not valid Then
                        DrupBp1 = DtSev1.NewRow
                        DrupBp1(0) = strPdt
                        DrupBp1(1) = strDpdt
                        DrupBp1(2) = decPdt * Decrp
                        DrupBp1(3) = decPdt
                        DtSev1.Rows.Add(DrupBp1)
                    End If

                End If

            End While
            dr.Close()

            decqty = 0
            decrptot = 0
            intno = 0
            ' intno counts the distinct items in this block but does not feed any result.
            For Each bpplist In DtSev1.Rows
                intno += 1
                decqty += bpplist(3)
                decrptot += bpplist(2)
            Next
            Decaqty = Decaqty + decqty
            Decsawal = Decsawal + decrptot
            DtSev1.Rows.Clear()

            strsql = "select a.`trno`,a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`to_MSISDN`," & _
                                        "b.`Qty`,b.`Bayar`,c.`name` " & _
                         "from trhinvfa a,trdinvfb b,`master_sev_sd` c " & _
                        "where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` " & _
                        "and b.`to_MSISDN`=c.`MSISDN` AND b.`topup_type`='1' AND a.`branch`=@branch " & _
                     " AND (a.`trdate` BETWEEN @tgl2 AND @tgl1) order by a.`trno`"
            ' This block covers topup_type 1 sales against master_sev_sd, valued at the same
            ' starting cost as the others.
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl2", strtgl2)
            cmd.Parameters.AddWithValue("@tgl1", strtgl1)
            dr = cmd.ExecuteReader
            While dr.Read
                dtmtglb = dr.GetDateTime("trdate")
                strPdt = IIf(IsDBNull(dr.Item("to_MSISDN")), "", dr.Item("to_MSISDN"))
                decPdt = If(IsDBNull(dr.Item("qty")), 0D, dr.GetDecimal("qty"))
                strDpdt = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))

                Decrp = Decrpawal

                valid = False

                If dtmtglb < DTPTgl1.Value.Date Then
                    For Each bpplist1 In DtSev1.Rows
                        If strPdt.Trim = bpplist1(0).ToString.Trim Then
                            bpplist1(2) += decPdt * Decrp
                            bpplist1(3) += decPdt
                            valid = True
                            Exit For
                        End If
                    Next
                    If Not valid Then
                        DrupBp1 = DtSev1.NewRow
                        DrupBp1(0) = strPdt
                        DrupBp1(1) = strDpdt
                        DrupBp1(2) = decPdt * Decrp
                        DrupBp1(3) = decPdt
                        DtSev1.Rows.Add(DrupBp1)
                    End If

                End If

            End While
            dr.Close()

            decqty = 0
            decrptot = 0
            intno = 0
            For Each bpplist In DtSev1.Rows
                decqty += bpplist(3)
                decrptot += bpplist(2)
            Next
            Decaqty = Decaqty + decqty
            Decsawal = Decsawal + decrptot
            DtSev1.Rows.Clear()

            strsql = "select a.`trno`,a.`trdate`,a.`from_MSISDN`,a.`to_MSISDN`,b.`name`,a.`Qty`,b.`hrg_modal` from `trhsinefa` a,`master_sev_sd` b " & _
                     "where a.`branch`=b.`branch` and a.`to_MSISDN`=b.`MSISDN` and a.`jenis`='4' and a.`branch`=@branch " & _
                     " AND (a.`trdate` BETWEEN @tgl2 AND @tgl1) order by a.`trno`"
            ' This block covers trhsinefa rows with jenis 4. Its totals are the last additions to
            ' Decaqty and Decsawal, and DtSev1 keeps its rows after this block.
            cmd = New MySqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgl2", strtgl2)
            cmd.Parameters.AddWithValue("@tgl1", strtgl1)
            dr = cmd.ExecuteReader
            While dr.Read
                dtmtglb = dr.GetDateTime("trdate")
                strPdt = IIf(IsDBNull(dr.Item("to_MSISDN")), "", dr.Item("to_MSISDN"))
                strDpdt = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                decPdt = If(IsDBNull(dr.Item("qty")), 0D, dr.GetDecimal("qty"))

                Decrp = Decrpawal

                valid = False

                If dtmtglb < DTPTgl1.Value.Date Then
                    For Each bpplist1 In DtSev1.Rows
                        If strPdt.Trim = bpplist1(0).ToString.Trim Then
                            bpplist1(2) += decPdt * Decrp
                            bpplist1(3) += decPdt
                            valid = True
                            Exit For
                        End If
                    Next
                    If Not valid Then
                        DrupBp1 = DtSev1.NewRow
                        DrupBp1(0) = strPdt
                        DrupBp1(1) = strDpdt
                        DrupBp1(2) = decPdt * Decrp
                        DrupBp1(3) = decPdt
                        DtSev1.Rows.Add(DrupBp1)
                    End If

                End If

            End While
            dr.Close()

            decqty = 0
            decrptot = 0
            intno = 0
            For Each bpplist In DtSev1.Rows
                decqty += bpplist(3)
                decrptot += bpplist(2)
            Next
            Decaqty = Decaqty + decqty
            Decsawal = Decsawal + decrptot

            ' The final figures are the base minus everything gathered since the replacement at
            ' the DtSev1 sum. For example, base 12 and 100000 minus 7 and 70000 give Decsaqty 5
            ' and Decsarp 30000.
            decsaqtyakhir = decsaqtyakhir - Decaqty
            decsarpakhir = decsarpakhir - Decsawal
            Decsarp = decsarpakhir
            Decsaqty = decsaqtyakhir

        Catch ex As Exception
            ' On any exception in the Try, both results are zeroed and the message is shown with
            ' an "Error Code " prefix. Nothing is rethrown, so the caller sees only the zeros.
            Decsarp = 0
            Decsaqty = 0
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Close runs after the Try on both paths because the Catch does not rethrow. Readers left
        ' open by an exception end with the connection.
        cn.Close()

    End Sub

End Class
