' Builds one day's sales journal for the current branch from the invoice tables in MySQL. It fills
' the in-memory tables Dttrx (journal header rows) and DtTrxd (debit and credit lines) and adds to
' the running totals in TBoxDebet and TBoxKredit. The header pass runs first and creates, for each
' invoice, a sales row and a cost row, plus a receivable or deposit debit and a tax credit. Three
' later passes read product, phone-number and trdinvfc detail lines and find those rows by trno,
' so they depend on the header pass having run before them. The account numbers for detail lines
' come from DtNorek, keyed by product. Finally, lines with an empty account number are marked red
' in GrdJ and saving is turned off.
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.VisualBasic.FileIO

Partial Public Class FrmTrxImport
    Inherits Form

    Sub PInv(ByVal strtgl As String)
        Me.Cursor = Cursors.WaitCursor

        Dim nomr, qty As Integer
        Dim cn As New MySqlConnection
        ' Every query runs on this one connection, and GL account tables are reached through the
        ' StrdbGL schema prefix.
        cn = F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim cm As MySqlCommand
        Dim dr As MySqlDataReader
        Dim bln, strsql, cr_trd As String
        strsql = ""

        ' cr_trd is the prefix of the reference stored in column 7 of each line: cr_trd, a dot,
        ' then the trno.
        cr_trd = NorneMexTra1.F_formcode("INV")
        Dim bp1, cri As Boolean
        Dim baris As Integer
        Dim tot1, totdisc1, totgrandtagihan2, totgrandtagihan3 As Decimal
        Dim hpok As Decimal
        Dim cr_format As String

        Dim xrowtrx, xrowtrxd, rowj1, rowj2, rowppn2, rowj3, rowjbayout, rowhpp2, rowclone, row_piutangdagang, row_ntunai, row_titiptk As DataRow
        Dim rowbayar, rowtrxbyr, rowgdgprd, rowgdgtrx As DataRow
        Dim xrowdisc, xrowfak, xrowbyr As DataRow
        Try
            cn.Open()
            'transaksi penjualan
            strsql = " select a.trno,a.`trdate`,b.name,a.`tagihan`,replace(b.`rek_piutang_dagang`,'-','') as `rek_piutang_dagang`,b1.`name` as `nm_piutang_dagang`,a1.`jenis`,replace(a1.`rek_deposit`,'-','') as `rek_deposit`,a2.`name` as `nm_deposit` from `trhinvfa` a,master_sales a1 left join " & StrdbGL & ".`master_rek_sub2` a2 on (replace(a1.`rek_deposit`,'-','')=a2.account),master_customer b left join " & StrdbGL & ".`master_rek_sub2` b1 on (replace(b.`rek_piutang_dagang`,'-','')=b1.account) where a.`branch`=b.`branch` and a.`branch`=a1.`branch` and a.cd_sales=a1.code AND a.`type_cust`='3' AND a.`cd_cust`=b.`code`  and a.`branch`=@branch AND a.`trdate`=@tgl and (a.type<>'005' and a.type<>'014') "
            ' Only customers with type_cust 3 on this branch and date are taken, and invoice types
            ' 005 and 014 are excluded. Account names come from left joins, so an unmatched
            ' account gives null names, and nulls become empty strings below.
            strsql = strsql & " order by a.`trdate`,a.trno"
            cm = New MySqlCommand(strsql, cn)
            cm.Parameters.AddWithValue("@branch", strgbra)
            cm.Parameters.AddWithValue("@tgl", strtgl)
            dr = cm.ExecuteReader
            Dim jns_sales As String
            While dr.Read
                'jns_sales
                jns_sales = IIf(IsDBNull(dr("jenis")) = True, "", dr("jenis"))
                ' The row number continues after the rows already present. With an empty table,
                ' the first invoice gets sales row 1 and cost row 2, and the second gets rows 3
                ' and 4.
                nomr = Dttrx.Rows.Count + 1
                xrowtrx = Dttrx.NewRow
                xrowtrx(0) = nomr
                xrowtrx(1) = IIf(IsDBNull(dr("trno")) = True, 0, dr("trno"))
                xrowtrx(2) = dr.GetDateTime("trdate")
                xrowtrx(3) = ""
                xrowtrx(4) = IIf(IsDBNull(dr("name")) = True, "", dr("name"))
                xrowtrx(5) = ""
                xrowtrx(6) = IIf(IsDBNull(dr("tagihan")) = True, 0, dr("tagihan"))
                xrowtrx(7) = "penjualan"
                Dttrx.Rows.Add(xrowtrx)

                ' The cost row shares the trno of the sales row and is labelled "hpp". The detail
                ' passes look up this row by trno and jur.
                rowhpp2 = Dttrx.NewRow
                rowhpp2(0) = nomr + 1
                rowhpp2(1) = xrowtrx(1)
                rowhpp2(2) = xrowtrx(2)
                rowhpp2(3) = ""
                rowhpp2(4) = xrowtrx(4)
                rowhpp2(5) = ""
                rowhpp2(6) = xrowtrx(6)
                rowhpp2(7) = "hpp"
                Dttrx.Rows.Add(rowhpp2)

                ' For an SDB salesperson the invoice total is debited to the deposit account;
                ' otherwise it goes to the customer's receivable account. Column 6 links the line
                ' to the sales row number.
                If jns_sales.Trim.ToUpper = "SDB" Then
                    xrowtrxd = DtTrxd.NewRow
                    xrowtrxd(0) = IIf(IsDBNull(dr("rek_deposit")) = True, "", dr("rek_deposit")) 'norek
                    xrowtrxd(1) = IIf(IsDBNull(dr("nm_deposit")) = True, "", dr("nm_deposit")) 'ket deposit
                    xrowtrxd(2) = xrowtrx(6)
                    xrowtrxd(3) = 0
                    xrowtrxd(5) = xrowtrx(1)
                    xrowtrxd(6) = nomr
                    xrowtrxd(7) = cr_trd & "." & xrowtrx(1)
                    DtTrxd.Rows.Add(xrowtrxd)


                Else
                    xrowtrxd = DtTrxd.NewRow
                    xrowtrxd(0) = IIf(IsDBNull(dr("rek_piutang_dagang")) = True, "", dr("rek_piutang_dagang")) 'norek
                    xrowtrxd(1) = IIf(IsDBNull(dr("nm_piutang_dagang")) = True, "", dr("nm_piutang_dagang")) 'ket piutang dagang
                    xrowtrxd(2) = xrowtrx(6)
                    xrowtrxd(3) = 0
                    xrowtrxd(5) = xrowtrx(1)
                    xrowtrxd(6) = nomr
                    xrowtrxd(7) = cr_trd & "." & xrowtrx(1)
                    DtTrxd.Rows.Add(xrowtrxd)
                End If

                xrowtrxd = DtTrxd.NewRow
                xrowtrxd(0) = strrekppnk 'norek
                xrowtrxd(1) = strnmppnk 'nmakun
                xrowtrxd(2) = 0
                ' The tax credit is the part of the total above total/1.1. For example, a total of
                ' 110000 gives 110000 − 100000 = 10000.
                xrowtrxd(3) = xrowtrx(6) - (xrowtrx(6) / 1.1)
                xrowtrxd(5) = xrowtrx(1)
                xrowtrxd(6) = nomr
                xrowtrxd(7) = cr_trd & "." & xrowtrx(1)
                DtTrxd.Rows.Add(xrowtrxd)


                ' The header debit and the tax credit are added to totals that other passes keep
                ' increasing.
                TBoxDebet.Value = TBoxDebet.Value + xrowtrx(6)
                TBoxKredit.Value = TBoxKredit.Value + xrowtrxd.Item(3)
            End While
            dr.Close()
            '#############produk####################
            strsql = "select a.trno,a.`product`,sum(a.qty) as qty,sum(a.qty*a.harga_modal) as modal,sum(a.`tagihan`) as tagihan,b.`disc` from `trdinvfa` a,trhinvfa b where a.`branch`=b.`branch` AND a.`trno`=b.`trno`  and a.`branch`=@branch AND b.`trdate`=@tgl and (b.type<>'005' or b.type<>'014') GROUP BY a.trno,a.`product` ORDER BY a.trno,a.`product`"
            ' This product pass sums quantity, cost (qty times harga_modal) and billed amount per
            ' trno and product, and carries the header discount percent.
            cm = New MySqlCommand(strsql, cn)
            cm.Parameters.AddWithValue("@branch", strgbra)
            cm.Parameters.AddWithValue("@tgl", strtgl)
            dr = cm.ExecuteReader
            Dim produk As String
            While dr.Read
                produk = IIf(IsDBNull(dr("product")) = True, "", dr("product"))
                ' From here on nomr holds the invoice trno, not a Dttrx row number.
                nomr = IIf(IsDBNull(dr("trno")) = True, 0, dr("trno"))
                hpok = IIf(IsDBNull(dr("modal")) = True, 0, dr("modal"))
                Dim ada As Boolean = False
                ' The first "hpp" row for this trno gives baris, which links the cost lines to the
                ' journal header.
                For Each row1 As DataRow In Dttrx.Select("trno=" & nomr & " and jur='hpp'", "trno,jur")
                    baris = row1(0)
                    ada = True
                    Exit For
                Next

                ' A line whose trno has no header row, for example another customer type or an
                ' excluded type, posts nothing.
                If ada = True Then
                    ' Only the first DtNorek row for the product is used, because of the Exit For
                    ' at the end of the loop.
                    For Each rownorek As DataRow In DtNorek.Select("produk='" & produk.Trim & "'", "produk")
                        totdisc1 = IIf(IsDBNull(dr("disc")) = True, 0, dr("disc"))
                        tot1 = IIf(IsDBNull(dr("tagihan")) = True, 0, dr("tagihan"))
                        If totdisc1 > 0 And tot1 > 0 Then
                            ' The header discount is a percent. A billed amount of 200000 with
                            ' disc 10 becomes 180000.
                            tot1 = tot1 - (tot1 * (totdisc1 / 100))
                        End If
                        'tot1=dipotong discount

                        If rownorek(3) <> "" And rownorek(6) <> "" And rownorek(1) <> "" And rownorek(4) <> "" Then
                            ' The cost pair debits the account in column 3 and credits the one in
                            ' column 1, both with cost/1.1. A cost of 55000 posts 50000 to each
                            ' side.
                            Try
                                xrowtrxd = DtTrxd.NewRow
                                xrowtrxd(0) = rownorek(3)
                                xrowtrxd(1) = rownorek(6)
                                xrowtrxd(2) = hpok / 1.1
                                xrowtrxd(3) = 0
                                xrowtrxd(5) = nomr
                                xrowtrxd(6) = baris
                                xrowtrxd(7) = cr_trd & "." & nomr
                                DtTrxd.Rows.Add(xrowtrxd)
                                ' If adding the row throws, this total is not updated and
                                ' processing goes on to the next line.
                                TBoxDebet.Value = TBoxDebet.Value + (hpok / 1.1)
                            Catch ex As Exception

                            End Try

                            Try
                                xrowtrxd = DtTrxd.NewRow
                                xrowtrxd(0) = rownorek(1)
                                xrowtrxd(1) = rownorek(4)
                                xrowtrxd(2) = 0
                                xrowtrxd(3) = hpok / 1.1
                                xrowtrxd(5) = nomr
                                xrowtrxd(6) = baris
                                xrowtrxd(7) = cr_trd & "." & nomr
                                DtTrxd.Rows.Add(xrowtrxd)
                                TBoxKredit.Value = TBoxKredit.Value + (hpok / 1.1)
                            Catch ex As Exception

                            End Try

                        End If

                        ' The revenue credit goes to the account in column 2. baris is switched to
                        ' the sales row first, so this step must come after the cost lines, which
                        ' used the hpp row number.
                        If rownorek(2) <> "" And rownorek(5) <> "" Then
                            For Each row_byr1 As DataRow In Dttrx.Select("trno=" & nomr & " and jur='penjualan'", "trno,jur")
                                baris = row_byr1(0)
                                Exit For
                            Next
                            Try
                                xrowtrxd = DtTrxd.NewRow
                                xrowtrxd(0) = rownorek(2)
                                xrowtrxd(1) = rownorek(5)
                                xrowtrxd(2) = 0
                                ' The discounted amount without tax: 180000/1.1 is about
                                ' 163636.36.
                                xrowtrxd(3) = tot1 / 1.1
                                xrowtrxd(5) = nomr
                                xrowtrxd(6) = baris
                                xrowtrxd(7) = cr_trd & "." & nomr
                                DtTrxd.Rows.Add(xrowtrxd)
                                TBoxKredit.Value = TBoxKredit.Value + (tot1 / 1.1)
                            Catch ex As Exception

                            End Try

                        End If
                        Exit For
                    Next
                End If
            End While
            dr.Close()
            '_________________________________telp____________________________________________
            strsql = " select a.trno,a.from_MSISDN as `product`,sum(a.qty) as qty,sum(a.`tagihan`) as tagihan,b.`disc` from `trdinvfb` a,trhinvfa b where a.`branch`=b.`branch` AND a.`trno`=b.`trno`  and a.`branch`=@branch AND b.`trdate`=@tgl and (b.type<>'005' or b.type<>'014') group by a.trno,a.from_MSISDN order by a.trno,a.from_MSISDN"
            ' The phone pass groups detail lines by from_MSISDN and looks each number up in
            ' DtNorek as a product. It has no cost column.
            cm = New MySqlCommand(strsql, cn)
            cm.Parameters.AddWithValue("@branch", strgbra)
            cm.Parameters.AddWithValue("@tgl", strtgl)
            dr = cm.ExecuteReader
            While dr.Read
                produk = IIf(IsDBNull(dr("product")) = True, "", dr("product"))
                nomr = IIf(IsDBNull(dr("trno")) = True, 0, dr("trno"))
                Dim ada1 As Boolean = False
                For Each row1 As DataRow In Dttrx.Select("trno=" & nomr & " and jur='hpp'", "trno,jur")
                    baris = row1(0)
                    ada1 = True
                    Exit For
                Next

                If ada1 = True Then

                    For Each rownorek As DataRow In DtNorek.Select("produk='" & produk.Trim & "'", "produk")

                        totdisc1 = IIf(IsDBNull(dr("disc")) = True, 0, dr("disc"))

                        tot1 = IIf(IsDBNull(dr("tagihan")) = True, 0, dr("tagihan"))

                        'tot1=dipotong discount
                        If totdisc1 > 0 And tot1 > 0 Then
                            tot1 = tot1 - (tot1 * (totdisc1 / 100))
                        End If

                        If rownorek(3) <> "" And rownorek(6) <> "" And rownorek(1) <> "" And rownorek(4) <> "" Then
                            Try
                                xrowtrxd = DtTrxd.NewRow
                                xrowtrxd(0) = rownorek(3)
                                xrowtrxd(1) = rownorek(6)
                                ' Unlike the product pass, both sides of this pair use the
                                ' discounted billed amount, not the cost.
                                xrowtrxd(2) = tot1 / 1.1
                                xrowtrxd(3) = 0
                                xrowtrxd(5) = nomr
                                xrowtrxd(6) = baris
                                xrowtrxd(7) = cr_trd & "." & nomr
                                DtTrxd.Rows.Add(xrowtrxd)
                                TBoxDebet.Value = TBoxDebet.Value + (tot1 / 1.1)
                            Catch ex As Exception

                            End Try

                            Try
                                xrowtrxd = DtTrxd.NewRow
                                xrowtrxd(0) = rownorek(1)
                                xrowtrxd(1) = rownorek(4)
                                xrowtrxd(2) = 0
                                xrowtrxd(3) = tot1 / 1.1
                                xrowtrxd(5) = nomr
                                xrowtrxd(6) = baris
                                xrowtrxd(7) = cr_trd & "." & nomr
                                DtTrxd.Rows.Add(xrowtrxd)
                                TBoxKredit.Value = TBoxKredit.Value + (tot1 / 1.1)
                            Catch ex As Exception

                            End Try

                        End If

                        If rownorek(2) <> "" And rownorek(5) <> "" Then
                            For Each row_byr1 As DataRow In Dttrx.Select("trno=" & nomr & " and jur='penjualan'", "trno,jur")
                                baris = row_byr1(0)
                                Exit For
                            Next
                            Try
                                xrowtrxd = DtTrxd.NewRow
                                xrowtrxd(0) = rownorek(2)
                                xrowtrxd(1) = rownorek(5)
                                xrowtrxd(2) = 0
                                xrowtrxd(3) = tot1 / 1.1
                                xrowtrxd(5) = nomr
                                xrowtrxd(6) = baris
                                xrowtrxd(7) = cr_trd & "." & nomr
                                DtTrxd.Rows.Add(xrowtrxd)
                                TBoxKredit.Value = TBoxKredit.Value + (tot1 / 1.1)
                            Catch ex As Exception

                            End Try

                        End If
                        Exit For
                    Next
                End If
            End While
            dr.Close()

            '##########################dcash ok##########################
            strsql = "select a.trno,a.`product`,sum(a.qty) as qty,sum(a.qty*a.harga_modal) as modal,sum(a.`tagihan`) as tagihan,b.`disc` from `trdinvfc` a,trhinvfa b where a.`branch`=b.`branch` AND a.`trno`=b.`trno`  and a.`branch`=@branch AND b.`trdate`=@tgl and (b.type<>'005' or b.type<>'014') group by a.trno,a.`product` order by a.trno,a.`product`"
            ' The trdinvfc pass follows the product pass step for step: a cost pair from cost/1.1
            ' and revenue from the discounted amount/1.1.
            cm = New MySqlCommand(strsql, cn)
            cm.Parameters.AddWithValue("@branch", strgbra)
            cm.Parameters.AddWithValue("@tgl", strtgl)
            dr = cm.ExecuteReader
            While dr.Read
                produk = IIf(IsDBNull(dr("product")) = True, "", dr("product"))
                nomr = IIf(IsDBNull(dr("trno")) = True, 0, dr("trno"))
                hpok = IIf(IsDBNull(dr("modal")) = True, 0, dr("modal"))
                Dim ada1 As Boolean = False
                For Each row1 As DataRow In Dttrx.Select("trno=" & nomr & " and jur='hpp'", "trno,jur")
                    baris = row1(0)
                    ada1 = True
                    Exit For
                Next

                If ada1 = True Then

                    For Each rownorek As DataRow In DtNorek.Select("produk='" & produk.Trim & "'", "produk")

                        totdisc1 = IIf(IsDBNull(dr("disc")) = True, 0, dr("disc"))

                        tot1 = IIf(IsDBNull(dr("tagihan")) = True, 0, dr("tagihan"))

                        'tot1=dipotong discount
                        If totdisc1 > 0 And tot1 > 0 Then
                            tot1 = tot1 - (tot1 * (totdisc1 / 100))
                        End If

                        If rownorek(3) <> "" And rownorek(6) <> "" And rownorek(1) <> "" And rownorek(4) <> "" Then
                            Try
                                xrowtrxd = DtTrxd.NewRow
                                xrowtrxd(0) = rownorek(3)
                                xrowtrxd(1) = rownorek(6)
                                xrowtrxd(2) = hpok / 1.1
                                xrowtrxd(3) = 0
                                xrowtrxd(5) = nomr
                                xrowtrxd(6) = baris
                                xrowtrxd(7) = cr_trd & "." & nomr
                                DtTrxd.Rows.Add(xrowtrxd)
                                TBoxDebet.Value = TBoxDebet.Value + (hpok / 1.1)
                            Catch ex As Exception

                            End Try

                            Try
                                xrowtrxd = DtTrxd.NewRow
                                xrowtrxd(0) = rownorek(1)
                                xrowtrxd(1) = rownorek(4)
                                xrowtrxd(2) = 0
                                xrowtrxd(3) = hpok / 1.1
                                xrowtrxd(5) = nomr
                                xrowtrxd(6) = baris
                                xrowtrxd(7) = cr_trd & "." & nomr
                                DtTrxd.Rows.Add(xrowtrxd)
                                TBoxKredit.Value = TBoxKredit.Value + (hpok / 1.1)
                            Catch ex As Exception

                            End Try

                        End If

                        If rownorek(2) <> "" And rownorek(5) <> "" Then
                            For Each row_byr1 As DataRow In Dttrx.Select("trno=" & nomr & " and jur='penjualan'", "trno,jur")
                                baris = row_byr1(0)
                                Exit For
                            Next
                            Try
                                xrowtrxd = DtTrxd.NewRow
                                xrowtrxd(0) = rownorek(2)
                                xrowtrxd(1) = rownorek(5)
                                xrowtrxd(2) = 0
                                xrowtrxd(3) = tot1 / 1.1
                                xrowtrxd(5) = nomr
                                xrowtrxd(6) = baris
                                xrowtrxd(7) = cr_trd & "." & nomr
                                DtTrxd.Rows.Add(xrowtrxd)
                                TBoxKredit.Value = TBoxKredit.Value + (tot1 / 1.1)
                            Catch ex As Exception

                            End Try

                        End If
                        Exit For
                    Next
                End If
            End While
            dr.Close()

        Catch ex As Exception
            ' Any exception shows its message and skips the remaining passes, but rows added
            ' before the failure stay in the tables.
            MessageBox.Show(ex.Message)
        End Try
        cn.Close()
        Me.Cursor = Cursors.Default
        ' The grid's detail band is marked as sorted descending on its third column.
        GrdJ.DisplayLayout.Bands(1).Columns(2).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        '#####################cek rekening kosong#####################
        Dim jmlerror As Integer = 0
        ' Lines whose norek is empty are the ones that still have no account number.
        For Each rowkosong As DataRow In DtTrxd.Select("norek=''", "norek")
            Dim row As UltraGridRow
            For Each row In GrdJ.Rows
                ' Column 6 of each line holds the Dttrx row number, which is matched against the
                ' first cell of the top-level grid rows. The count grows once per empty-account
                ' line found, so two such lines in one journal count as 2.
                If row.Cells(0).Value = rowkosong(6) Then
                    row.CellAppearance.BackColor = Color.Red
                    jmlerror = jmlerror + 1
                    Exit For
                End If
            Next
        Next
        ' When any line lacks an account, the process button is shown again and the save button is
        ' hidden, so saving is blocked until the accounts are filled in.
        If jmlerror > 0 Then
            MessageBox.Show("Ada " & jmlerror & " trx yang tidak ada No Rekening, Harus dibenarin dulu sebelum bisa disimpan")
            BtnProses.Visible = True
            BtnSave.Visible = False
            Exit Sub
        End If
    End Sub
End Class
