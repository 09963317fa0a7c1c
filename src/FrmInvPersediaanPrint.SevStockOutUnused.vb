' Adjusts the inventory summary in the DtPersediaanGlobal table of DSLapInventory1 for one branch
' by replaying four sets of MySQL transactions: transfers, invoice lines, category-3 issues and a
' second invoice detail set. Every query covers the span from the selected period's start date up
' to DTPTgl2. Rows dated before DTPTgl1 go into the opening columns 5 and 6, and later rows go
' into the movement columns. Columns 15 and 16 are then recomputed as the closing quantity and
' value. Cost comes from the row itself or from the DtSev and DtProductPrc form tables, which must
' be filled before P_keluarsev runs.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs four passes in order over one connection, and each pass closes its reader before cmd is
    ''' replaced, because a MySQL connection allows only one open reader at a time. An exception in
    ''' any pass stops the passes after it. Changes already made to the summary table stay in place.
    ''' </summary>
    Sub P_keluarsev(strbranch As String)
        Dim db1 As New MySqlConnection
        db1 = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim tanggal As String = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' The query window starts at the date in the second cell of the active period row, not at
        ' DTPTgl1. The part of the window before DTPTgl1 feeds opening balances. This line runs
        ' before the Try, so a missing active row or a value that is not a date raises to the
        ' caller.
        Dim tgle As Date = CDate(CboPeriod.ActiveRow.Cells(1).Value)
        Dim tgla As String = tgle.ToString("yyyy-MM-dd")
        Dim tglb As String = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim Qty1, Qty2, QtyRet, QtyRcv, QtyBook, HrgModal, QtyTrf, Disc As Decimal
        Try

            'barang masuk'
            db1.Open()
            Dim strsql As String
            ' Transfer headers for the branch. from_MSISDN and to_MSISDN are compared directly
            ' with column 3 of the summary, with no product code appended.
            strsql = "select `trdate`,`jenis`,`from_MSISDN`,`to_MSISDN`,`Qty`,`branch1` from trhsinefa where `branch`=@branch  AND (`trdate` BETWEEN @tgla AND @tglb) order by `trno`"
            Dim cmd As New MySqlCommand(strsql, db1)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgla", tgla)
            cmd.Parameters.AddWithValue("@tglb", tglb)

            Dim rd As MySqlDataReader
            rd = cmd.ExecuteReader
            Do While rd.Read
                Dim desc, productcd, Type, From_MSISDN, To_MSISDN, Jenis, Branch1 As String
                Dim modal As Decimal
                Dim trdate As Date
                trdate = rd.GetDateTime("trdate")
                From_MSISDN = IIf(IsDBNull(rd("from_msisdn")) = True, "", rd("from_msisdn"))
                To_MSISDN = IIf(IsDBNull(rd("to_msisdn")) = True, "", rd("to_msisdn"))
                Branch1 = IIf(IsDBNull(rd("branch1")) = True, "", rd("branch1"))
                Jenis = IIf(IsDBNull(rd("jenis")) = True, "", rd("jenis"))
                Qty1 = IIf(IsDBNull(rd.GetDecimal("Qty")) = True, 0, rd.GetDecimal("Qty"))
                modal = 0
                ' The sender's unit cost is column 2 of the first DtSev row whose column 0 equals
                ' From_MSISDN. With no match, modal stays 0, so only quantities move and values do
                ' not.
                For Each DRSev As DataRow In DtSev.Rows
                    If From_MSISDN.Trim = DRSev(0).ToString.Trim Then
                        modal = DRSev(2)
                        Exit For
                    End If
                Next
                Dim ada As Boolean = False
                For Each DRLbh As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    ' Only the first summary row whose trimmed column 3 matches is updated. Before
                    ' DTPTgl1 the transfer lowers the opening balance; on or after it, it counts
                    ' as an outgoing transfer in columns 13 and 14.
                    If DRLbh(3).ToString.Trim = From_MSISDN.Trim Then
                        ada = True
                        'cabang kirim'
                        If trdate < DTPTgl1.Value.Date Then
                            DRLbh(5) -= Qty1
                            DRLbh(6) -= (Qty1 * modal)
                        Else
                            DRLbh(13) += Qty1
                            DRLbh(14) += (Qty1 * modal)
                        End If
                        ' This closing formula is repeated after every update: closing =
                        ' opening(5) + column 7 + incoming(9) − sales(11) − transfers out(13), and
                        ' column 16 does the same for values. Example: opening 20, column 7 at 0,
                        ' incoming 5, sales 3 and transfers out 4 give a closing of 18.
                        DRLbh(15) = (DRLbh(5) + DRLbh(7) + DRLbh(9)) - (DRLbh(11) + DRLbh(13))
                        DRLbh(16) = (DRLbh(6) + DRLbh(8) + DRLbh(10)) - (DRLbh(12) + DRLbh(14))
                        Exit For

                    End If
                Next
                'barang sampai di cabang tujuan'
                If Branch1.Trim = strbranch.Trim And (Jenis = "1" Or Jenis = "2" Or Jenis = "3") Then
                    ' The receiving side is credited only when branch1 is the branch being
                    ' reported and jenis is 1, 2 or 3. The same quantity and sender cost go to the
                    ' To_MSISDN row, either as opening stock (before DTPTgl1) or as incoming in
                    ' columns 9 and 10.
                    For Each DRLbh As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                        If DRLbh(3).ToString.Trim = To_MSISDN.Trim Then
                            ada = True
                            If trdate < DTPTgl1.Value.Date Then
                                DRLbh(5) += Qty1
                                DRLbh(6) += (Qty1 * modal)
                            Else
                                DRLbh(9) += Qty1
                                DRLbh(10) += (Qty1 * modal)
                            End If
                            DRLbh(15) = (DRLbh(5) + DRLbh(7) + DRLbh(9)) - (DRLbh(11) + DRLbh(13))
                            DRLbh(16) = (DRLbh(6) + DRLbh(8) + DRLbh(10)) - (DRLbh(12) + DRLbh(14))
                            Exit For

                        End If
                    Next
                End If
            Loop
            rd.Close()

            'barng keluar kredit'
            strsql = "select a.`trdate`,a.`disc` as `disc`,b.`from_MSISDN`,b.`Qty`,b.`Bayar`,b.modal from trhinvfa a,trdinvfb b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgla AND @tglb) order by a.`trno`"
            ' Invoice lines joined to their headers on branch and trno. Value uses each line's own
            ' modal, and rows on or after DTPTgl1 go to the sales columns 11 and 12. A sender with
            ' no summary row is skipped here, whereas the next two passes add a row for it.
            cmd = New MySqlCommand(strsql, db1)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgla", tgla)
            cmd.Parameters.AddWithValue("@tglb", tglb)

            rd = cmd.ExecuteReader
            Do While rd.Read
                Dim From_MSISDN As String
                Dim trdate As Date
                trdate = rd.GetDateTime("trdate")
                Disc = If(IsDBNull(rd("disc")), 0, rd.GetDecimal("disc"))
                From_MSISDN = IIf(IsDBNull(rd("from_MSISDN")) = True, "", rd("from_MSISDN"))
                Qty1 = IIf(IsDBNull(rd.GetDecimal("qty")) = True, 0, rd.GetDecimal("qty"))
                Qty2 = IIf(IsDBNull(rd.GetDecimal("bayar")) = True, 0, rd.GetDecimal("bayar"))
                QtyBook = 0
                HrgModal = IIf(IsDBNull(rd.GetDecimal("modal")) = True, 0, rd.GetDecimal("modal"))

                ' Example: 4 units at a modal of 2500 take 10000 off the value.
                Dim Qtyval As Decimal = Qty1 * HrgModal
                Dim ada As Boolean = False
                For Each DRLbh As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If DRLbh(3).ToString.Trim = From_MSISDN.ToString.Trim Then
                        ada = True

                        If trdate < DTPTgl1.Value.Date Then
                            DRLbh(5) -= Qty1
                            DRLbh(6) -= Qtyval

                        Else
                            DRLbh(11) += Qty1
                            DRLbh(12) += Qtyval
                        End If
                        DRLbh(15) = (DRLbh(5) + DRLbh(7) + DRLbh(9)) - (DRLbh(11) + DRLbh(13))
                        DRLbh(16) = (DRLbh(6) + DRLbh(8) + DRLbh(10)) - (DRLbh(12) + DRLbh(14))
                        Exit For
                    End If
                Next
            Loop

            rd.Close()

            'barang keluar cdvc
            strsql = "select a.`trdate`,a.`fr_msisdn`,a.`to_msisdn`,a.`type`,a.`type_to`,a.`cd_to`,b.`product`,b.`qty`,c.`desc` from trhsinfa a,trdsinfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_sin`='2' AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgla AND @tglb) order by a.`trno`,c.`desc`"
            ' Covers only category-3 products on headers with jenis_sin '2'. The summary key is
            ' the sender MSISDN with the product code appended, so a matching row must already
            ' hold that combined text in column 3.
            cmd = New MySqlCommand(strsql, db1)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgla", tgla)
            cmd.Parameters.AddWithValue("@tglb", tglb)

            rd = cmd.ExecuteReader
            Do While rd.Read
                Dim From_MSISDN, To_MSISDN, Type, Cabang, Desc, ProductCD, CdTo As String
                Dim trdate As Date
                Dim ket As String
                trdate = rd.GetDateTime("trdate")
                ProductCD = IIf(IsDBNull(rd("product")) = True, "", rd("product"))
                Type = IIf(IsDBNull(rd("type")) = True, "", rd("type"))
                Cabang = IIf(IsDBNull(rd("type_to")) = True, "", rd("type_to"))
                CdTo = IIf(IsDBNull(rd("cd_to")) = True, "", rd("cd_to"))
                Desc = IIf(IsDBNull(rd("desc")) = True, "", rd("desc"))

                Qty1 = IIf(IsDBNull(rd.GetDecimal("qty")) = True, 0, rd.GetDecimal("qty"))
                From_MSISDN = IIf(IsDBNull(rd("fr_msisdn")) = True, "", rd("fr_msisdn"))
                To_MSISDN = IIf(IsDBNull(rd("to_msisdn")) = True, "", rd("to_msisdn"))
                ' ket is not trimmed, while column 3 is trimmed before comparing. Padding in
                ' fr_msisdn or product therefore prevents a match and leads to the new-row path
                ' below.
                ket = From_MSISDN & ProductCD

                'cari harga modal'
                HrgModal = 0
                Try
                    ' Walks the product's DtProductPrc rows sorted by tgl, comparing column 1 with
                    ' the transaction date as yyyyMMdd text. An earlier row overwrites HrgModal,
                    ' an exact match takes its price and stops, and the first later row stops the
                    ' walk. Example: with prices 100 and then 120, and a transaction dated between
                    ' them, 100 is used. Quotes in the product code are doubled so the filter
                    ' expression stays valid. Any error is swallowed, leaving HrgModal at whatever
                    ' value was reached.
                    For Each DRLbh As DataRow In DtProductPrc.Select("product='" & ProductCD.Replace("'", "''") & "'", "product,tgl")
                        Select Case trdate.ToString("yyyyMMdd")
                            Case DRLbh(1)
                                HrgModal = DRLbh(2)
                                Exit For
                            Case Is > DRLbh(1)
                                HrgModal = DRLbh(2)
                            Case Is < DRLbh(1)
                                Exit For
                        End Select
                    Next
                Catch ex As Exception

                End Try

                Dim ada As Boolean = False

                For Each DRLbh As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If DRLbh(3).ToString.Trim = ket Then
                        ada = True
                        'cabang kirim'
                        If trdate < DTPTgl1.Value.Date Then
                            DRLbh(5) -= Qty1
                            ' Value is quantity × price ÷ 1.1; for example, 10 units at 110 give
                            ' 1000.
                            DRLbh(6) -= (Qty1 * HrgModal) / 1.1
                        Else
                            DRLbh(13) += Qty1
                            DRLbh(14) += (Qty1 * HrgModal) / 1.1
                        End If
                        DRLbh(15) = (DRLbh(5) + DRLbh(7) + DRLbh(9)) - (DRLbh(11) + DRLbh(13))
                        DRLbh(16) = (DRLbh(6) + DRLbh(8) + DRLbh(10)) - (DRLbh(12) + DRLbh(14))
                        Exit For
                    End If
                Next
                ' The receiving credit needs type_to '1', cd_to equal to this branch and type 001,
                ' 002 or 003, and it is keyed by to_msisdn plus product. It does not set ada, so a
                ' match here never stops the new-row path below.
                If Cabang = "1" And CdTo = strbranch And (Type = "001" Or Type = "002" Or Type = "003") Then
                    For Each DRLbh As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                        If DRLbh(3).ToString.Trim = To_MSISDN & ProductCD Then

                            If trdate < DTPTgl1.Value.Date Then
                                DRLbh(5) += Qty1
                                DRLbh(6) += (Qty1 * HrgModal) / 1.1

                            Else
                                DRLbh(9) += Qty1
                                DRLbh(10) += (Qty1 * HrgModal) / 1.1
                            End If
                            DRLbh(15) = (DRLbh(5) + DRLbh(7) + DRLbh(9)) - (DRLbh(11) + DRLbh(13))
                            DRLbh(16) = (DRLbh(6) + DRLbh(8) + DRLbh(10)) - (DRLbh(12) + DRLbh(14))
                            Exit For
                        End If
                    Next
                End If
                ' If the sending row did not match, a new item row is added so the voucher still
                ' shows up in the report.
                If Not ada Then

                    ' Columns 0 to 2 take the company, period and branch text held by the form.
                    ' Columns 5 to 14 start from the table's column defaults before the movement
                    ' is applied to them.
                    Dim DRbaru As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    DRbaru(0) = strcompany
                    DRbaru(1) = strperiod
                    DRbaru(2) = CboBra.Text
                    DRbaru(18) = 0
                    DRbaru(3) = ket
                    DRbaru(4) = Desc
                    If trdate < DTPTgl1.Value.Date Then
                        DRbaru(5) -= Qty1
                        DRbaru(6) -= (Qty1 * HrgModal) / 1.1
                    Else
                        DRbaru(13) += Qty1
                        DRbaru(14) += (Qty1 * HrgModal) / 1.1
                    End If
                    DRbaru(15) = (DRbaru(5) + DRbaru(7) + DRbaru(9)) - (DRbaru(11) + DRbaru(13))
                    DRbaru(16) = (DRbaru(6) + DRbaru(8) + DRbaru(10)) - (DRbaru(12) + DRbaru(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(DRbaru)
                End If
            Loop
            rd.Close()

            'retur
            strsql = "select a.`trdate`,a.`disc` as `disc`,b.`from_MSISDN`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfc b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgla AND @tglb) order by a.`trno`,c.`desc`"


            ' Detail lines from trdinvfc with the product description, keyed by from_MSISDN plus
            ' product. Before DTPTgl1 they lower opening stock; otherwise they are added to the
            ' sales columns 11 and 12, as in the invoice pass.
            cmd = New MySqlCommand(strsql, db1)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            cmd.Parameters.AddWithValue("@tgla", tgla)
            cmd.Parameters.AddWithValue("@tglb", tglb)
            rd = cmd.ExecuteReader
            Do While rd.Read
                Dim From_MSISDN, Desc, productcd As String
                Dim modal As Decimal
                Dim trdate As Date
                Dim ket As String
                trdate = rd.GetDateTime("trdate")
                productcd = IIf(IsDBNull(rd("product")) = True, "", rd("product"))
                Desc = IIf(IsDBNull(rd("desc")) = True, "", rd("desc"))
                From_MSISDN = IIf(IsDBNull(rd("from_MSISDN")) = True, "", rd("from_MSISDN"))
                Qty1 = If(IsDBNull(rd("qty")), 0, rd.GetDecimal("qty"))
                Disc = If(IsDBNull(rd("disc")), 0, rd.GetDecimal("disc"))
                QtyRcv = If(IsDBNull(rd("disca")), 0, rd.GetDecimal("disca"))
                QtyBook = If(IsDBNull(rd("price")), 0, rd.GetDecimal("price"))
                modal = If(IsDBNull(rd("harga_modal")), 0, rd.GetDecimal("harga_modal"))

                ket = From_MSISDN & productcd

                'cari harga modal'
                HrgModal = 0
                ' A positive harga_modal on the line is used as it is. A zero, negative or null
                ' value falls back to the dated price lookup.
                If modal <= 0 Then
                    Try
                        For Each DRLbh As DataRow In DtProductPrc.Select("product='" & productcd.Replace("'", "''") & "'", "product,tgl")
                            Select Case trdate.ToString("yyyyMMdd")
                                Case DRLbh(1)
                                    HrgModal = DRLbh(2)
                                    Exit For
                                Case Is > DRLbh(1)
                                    HrgModal = DRLbh(2)
                                Case Is < DRLbh(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception

                    End Try
                Else
                    HrgModal = modal

                End If
                ' Uses the same 1.1 divisor as the category-3 pass; for example, 3 units at 220
                ' give 600.
                Dim Qtyval As Decimal = ((Qty1 * HrgModal) / 1.1)


                Dim ada As Boolean = False
                For Each DRLbh As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If DRLbh(3).ToString.Trim = ket Then
                        ada = True

                        If trdate < DTPTgl1.Value.Date Then
                            DRLbh(5) -= Qty1
                            DRLbh(6) -= Qtyval

                        Else
                            DRLbh(11) += Qty1
                            DRLbh(12) += Qtyval
                        End If
                        DRLbh(15) = (DRLbh(5) + DRLbh(7) + DRLbh(9)) - (DRLbh(11) + DRLbh(13))
                        DRLbh(16) = (DRLbh(6) + DRLbh(8) + DRLbh(10)) - (DRLbh(12) + DRLbh(14))
                        Exit For
                    End If
                Next
                ' Lines with no matching summary row still reach the report as a new row, booked
                ' as an opening reduction or as sales.
                If Not ada Then

                    Dim DRbaru As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    DRbaru(0) = strcompany
                    DRbaru(1) = strperiod
                    DRbaru(2) = CboBra.Text
                    DRbaru(18) = 0
                    DRbaru(3) = ket
                    DRbaru(4) = Desc
                    If trdate < DTPTgl1.Value.Date Then
                        DRbaru(5) -= Qty1
                        DRbaru(6) -= Qtyval
                    Else
                        DRbaru(11) += Qty1
                        DRbaru(12) += Qtyval
                    End If
                    DRbaru(15) = (DRbaru(5) + DRbaru(7) + DRbaru(9)) - (DRbaru(11) + DRbaru(13))
                    DRbaru(16) = (DRbaru(6) + DRbaru(8) + DRbaru(10)) - (DRbaru(12) + DRbaru(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(DRbaru)
                End If
            Loop
            rd.Close()

        Catch ex As Exception
            ' Only the message text is shown, and the method then returns normally, so the caller
            ' cannot tell that the adjustment was left partial.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs after success and after a caught error alike, because the Catch does not rethrow.
        db1.Close()
    End Sub

End Class
