' Adjusts the in-memory stock table DtPersediaanGlobal in DSLapInventory1 for one branch by
' reading four MySQL result sets in turn over the same date window and adding or subtracting
' quantity and value per item. Each pass matches table rows on the trimmed text of column 3. Rows
' dated before DTPTgl1 change the opening pair 5/6, later rows change a movement pair, and every
' touched row gets its ending quantity (15) and value (16) recomputed. The first two passes only
' update rows already in the table, while the last two may add rows. Unit costs come from the
' reader, from DtSev for rows dated before 2013, or from the dated prices in DtProductPrc.
Imports MySql.Data.MySqlClient
Imports LumenWorks.Framework.IO.Csv
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strbranch filters every query and is also compared with the destination branch in the first
    ''' and third passes. DtPersediaanGlobal, DtSev and DtProductPrc must already hold their rows,
    ''' because only the stock table is written here and the other two are only searched.
    ''' </summary>
    Sub P_keluarsevf(ByVal strbranch As String)
        Dim myMysqlConnection As New MySqlConnection
        ' The connection is opened inside the Try but closed after the Catch, so it is closed
        ' whether or not a pass fails.
        myMysqlConnection = F_con(Strsvr, strusr, StrPass, StrdbMain)
        Dim strperiodstart As String = DTPTgl1.Value.ToString("yyyy-MM-dd")




        ' The lower bound of every query is the date in the second cell of the selected period
        ' row, not DTPTgl1. Rows between that date and DTPTgl1 are therefore folded into the
        ' opening columns 5/6 rather than the movement columns.
        Dim strperiodsev As Date = CType(CboPeriod.ActiveRow.Cells(1).Value, Date)
        Dim STR As String = strperiodsev.ToString("yyyy-MM-dd")


        Dim strperiodend As String = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Try
            Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
            Dim myReader As MySql.Data.MySqlClient.MySqlDataReader
            Dim strSQL As String


            myMysqlConnection.Open()
            Dim modal As Decimal
            Dim sisa As Decimal
            Dim disc, Totdisc As Decimal
            Dim hargasev As Decimal
            Dim Harga As Decimal
            Dim marginHJ As Decimal
            Dim harga_jual As Decimal
            Dim pg As Decimal
            Dim qty, Bayar As Decimal
            Dim produk As String
            Dim jenis, jenis1, branchtpo, branch1 As String
            Dim trdate As DateTime
            Dim vendor As String
            Dim product, desc As String
            Dim persen As Decimal
            Dim DRNC As DataRow
            Dim Key As String

            '======== SEV ===========
            strSQL = "select `trdate`,`jenis`,`from_MSISDN`,`to_MSISDN`,`Qty`,`branch1`,modal from trhsinefa where `branch`=@branch  AND (`trdate` BETWEEN @start AND @end) order by `trno`"

            ' First pass: transfer rows for this branch in trno order. Each row moves Qty from the
            ' from_MSISDN item and, in some cases, to the to_MSISDN item.
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(strSQL, myMysqlConnection)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@start", STR)
            myCommand.Parameters.AddWithValue("@end", strperiodend)
            myReader = myCommand.ExecuteReader
            Do While myReader.Read
                trdate = myReader.GetDateTime("trdate")
                produk = IIf(IsDBNull(myReader("from_msisdn")), "", myReader("from_msisdn"))
                vendor = IIf(IsDBNull(myReader("to_msisdn")), "", myReader("to_msisdn"))
                branch1 = IIf(IsDBNull(myReader("branch1")), "", myReader("branch1"))
                jenis1 = IIf(IsDBNull(myReader("jenis")), "", myReader("jenis"))
                qty = If(IsDBNull(myReader("Qty")), 0D, myReader.GetDecimal("Qty"))
                harga_jual = 0
                modal = If(IsDBNull(myReader("modal")), 0D, myReader.GetDecimal("modal"))

                ' The year is compared as four-character text, which orders the same as the number
                ' for four-digit years. For rows before 2013 the modal read from the row is
                ' replaced by column 2 of the first DtSev row whose column 0 equals the item, and
                ' is kept when none matches.
                If trdate.ToString("yyyy") < "2013" Then
                    For Each DRNC In DtSev.Rows
                        If produk.Trim = DRNC(0).ToString.Trim Then
                            modal = CType(DRNC(2), Decimal)
                            Exit For
                        End If


                    Next
                End If

                Dim ada As Boolean = False
                ' The source item loses stock valued at qty * modal: the opening pair 5/6 is
                ' reduced for rows before DTPTgl1, otherwise the amounts are added to the outgoing
                ' pair 13/14.
                For Each DR1 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If DR1(3).ToString.Trim = produk.Trim Then
                        ada = True
                        If trdate < DTPTgl1.Value.Date Then
                            DR1(5) -= qty
                            DR1(6) -= qty * modal

                        Else
                            DR1(13) += qty
                            DR1(14) += qty * modal
                        End If
                        ' Ending quantity adds columns 5, 7 and 9 and subtracts 11 and 13; column
                        ' 16 does the same for values. For example, 10 + 0 + 5 - (3 + 2) gives 10.
                        DR1(15) = (DR1(5) + DR1(7) + DR1(9)) - (DR1(11) + DR1(13))
                        DR1(16) = (DR1(6) + DR1(8) + DR1(10)) - (DR1(12) + DR1(14))
                        Exit For
                    End If
                Next

                ' The destination item on to_MSISDN gains the same qty * modal, into opening 5/6
                ' or incoming 9/10, only when branch1 equals this branch and jenis is "1", "2" or
                ' "3". If no row matches either side, that side of the movement is dropped,
                ' because this pass never adds rows.
                If branch1.Trim = strbranch.Trim And (jenis1 = "1" Or jenis1 = "2" Or jenis1 = "3") Then

                    For Each DR1 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                        If DR1(3).ToString.Trim = vendor.Trim Then
                            ada = True
                            If trdate < DTPTgl1.Value.Date Then
                                DR1(5) += qty
                                DR1(6) += qty * modal
                            Else
                                DR1(9) += qty
                                DR1(10) += qty * modal
                            End If
                            DR1(15) = (DR1(5) + DR1(7) + DR1(9)) - (DR1(11) + DR1(13))
                            DR1(16) = (DR1(6) + DR1(8) + DR1(10)) - (DR1(12) + DR1(14))
                            Exit For
                        End If
                    Next
                End If
            Loop
            myReader.Close()


            '======== INVOICE ======

            strSQL = "select a.`trdate`,a.`disc` as `disc`,b.`from_MSISDN`,b.`Qty`,b.`Bayar`,b.harga_modal from trhinvfa a,trdinvfb b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @start AND @end) order by a.`trno`"


            ' Second pass: invoice headers joined to their detail lines on branch and trno. Each
            ' line removes stock from its from_MSISDN item.
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(strSQL, myMysqlConnection)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@start", STR)
            myCommand.Parameters.AddWithValue("@end", strperiodend)
            myReader = myCommand.ExecuteReader
            Do While myReader.Read
                trdate = myReader.GetDateTime("trdate")
                disc = If(IsDBNull(myReader("disc")), 0D, myReader.GetDecimal("disc"))
                produk = IIf(IsDBNull(myReader("from_MSISDN")), "", myReader("from_MSISDN"))
                qty = If(IsDBNull(myReader("qty")), 0D, myReader.GetDecimal("qty"))
                Bayar = If(IsDBNull(myReader("bayar")), 0D, myReader.GetDecimal("bayar"))
                persen = 0
                modal = 0
                modal = If(IsDBNull(myReader("harga_modal")), 0D, myReader.GetDecimal("harga_modal"))
                ' The same pre-2013 DtSev override as in the first pass applies to harga_modal
                ' here.
                If trdate.ToString("yyyy") < "2013" Then
                    For Each DRNC In DtSev.Rows
                        If produk.Trim = DRNC(0).ToString.Trim Then
                            modal = CType(DRNC(2), Decimal)
                            Exit For
                        End If
                    Next
                End If
                ' The line value is quantity times unit cost, for example 4 * 2500 = 10000.
                pg = qty * modal


                Dim adaPg As Boolean = False
                ' Invoiced stock goes to the invoice-out pair 11/12 instead of 13/14, so the two
                ' kinds of outflow stay separate in the ending balance.
                For Each DR1 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If DR1(3).ToString.Trim = produk.ToString.Trim Then
                        adaPg = True
                        If trdate < DTPTgl1.Value.Date Then
                            DR1(5) -= qty
                            DR1(6) -= pg
                        Else
                            DR1(11) += qty
                            DR1(12) += pg
                        End If
                        DR1(15) = (DR1(5) + DR1(7) + DR1(9)) - (DR1(11) + DR1(13))
                        DR1(16) = (DR1(6) + DR1(8) + DR1(10)) - (DR1(12) + DR1(14))
                        Exit For
                    End If
                Next

            Loop
            myReader.Close()


            '============= RETUR INVOICE MARGIN to Vendor ============

            strSQL = "select a.`trdate`,a.`fr_msisdn`,a.`to_msisdn`,a.`type`,a.`type_to`,a.`cd_to`,b.`product`,b.`qty`,c.`desc` from trhsinfa a,trdsinfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_sin`='2' AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @start AND @end) order by a.`trno`,c.`desc`"

            ' Third pass: transfer detail lines limited to master_product category 3 and jenis_sin
            ' '2'. Each row is keyed per source number and product rather than by number alone.
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(strSQL, myMysqlConnection)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@start", STR)
            myCommand.Parameters.AddWithValue("@end", strperiodend)
            myReader = myCommand.ExecuteReader
            Do While myReader.Read
                trdate = myReader.GetDateTime("trdate")
                product = IIf(IsDBNull(myReader("product")), "", myReader("product"))
                jenis = IIf(IsDBNull(myReader("type")), "", myReader("type"))
                jenis1 = IIf(IsDBNull(myReader("type_to")), "", myReader("type_to"))
                branchtpo = IIf(IsDBNull(myReader("cd_to")), "", myReader("cd_to"))
                desc = IIf(IsDBNull(myReader("desc")), "", myReader("desc"))


                qty = If(IsDBNull(myReader("qty")), 0D, myReader.GetDecimal("qty"))
                produk = IIf(IsDBNull(myReader("fr_msisdn")), "", myReader("fr_msisdn"))
                vendor = IIf(IsDBNull(myReader("to_msisdn")), "", myReader("to_msisdn"))
                ' The key is the source number followed by the product code, so "A1" and "P9" give
                ' "A1P9". The key itself is not trimmed before it is compared with the trimmed
                ' column 3.
                Key = produk & product
                ' hargasev is reset for each row, so an item with no usable price entry still
                ' moves quantity but adds zero value.
                hargasev = 0
                Try
                    ' The price rows for the product are sorted by tgl and compared as yyyyMMdd
                    ' text, which orders like dates. The loop keeps the price of the last date not
                    ' after trdate and stops at the first later date. Given 20230101 = 100 and
                    ' 20230601 = 120, a trdate of 20230315 takes 100. Any exception leaves the
                    ' price already found.
                    Dim dr5() As DataRow = DtProductPrc.Select("product='" & product.Replace("'", "''") & "'", "product,tgl")
                    Dim strper As String = trdate.ToString("yyyyMMdd")
                    For Each DR As DataRow In dr5
                        If strper = DR(1) Then
                            hargasev = DR(2)
                            Exit For
                        ElseIf strper > DR(1) Then
                            hargasev = DR(2)
                        ElseIf strper < DR(1) Then
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                End Try
                Dim ada As Boolean = False
                For Each DR1 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If DR1(3).ToString.Trim = Key Then
                        ada = True
                        If trdate < DTPTgl1.Value.Date Then
                            DR1(5) -= qty
                            ' The value is the price divided by 1.1, times the quantity, for
                            ' example 5 * 110 / 1.1 = 500.
                            DR1(6) -= qty * hargasev / 1.1
                        Else
                            DR1(13) += qty
                            DR1(14) += qty * hargasev / 1.1
                        End If
                        DR1(15) = (DR1(5) + DR1(7) + DR1(9)) - (DR1(11) + DR1(13))
                        DR1(16) = (DR1(6) + DR1(8) + DR1(10)) - (DR1(12) + DR1(14))
                        Exit For
                    End If
                Next
                ' The destination is credited only for type_to "1" with cd_to equal to this branch
                ' and type "001", "002" or "003". It is matched on to_msisdn followed by product
                ' and goes into opening 5/6 or incoming 9/10. No row is added when it is missing.
                If jenis1 = "1" And branchtpo = strbranch And (jenis = "001" Or jenis = "002" Or jenis = "003") Then
                    For Each DR1 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                        If DR1(3).ToString.Trim = vendor + product Then
                            If trdate < DTPTgl1.Value.Date Then
                                DR1(5) += qty
                                DR1(6) += qty * hargasev / 1.1
                            Else
                                DR1(9) += qty
                                DR1(10) += qty * hargasev / 1.1
                            End If
                            DR1(15) = (DR1(5) + DR1(7) + DR1(9)) - (DR1(11) + DR1(13))
                            DR1(16) = (DR1(6) + DR1(8) + DR1(10)) - (DR1(12) + DR1(14))
                            Exit For
                        End If
                    Next
                End If
                ' A new row is created only when the source row was not found. It records only
                ' the outgoing side, keyed on Key.
                If ada = False Then
                    Dim DR2 As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow

                    ' Columns 0 to 2 identify the company, period and branch shown on the form,
                    ' and column 18 starts at zero.
                    DR2(0) = strcompany
                    DR2(1) = strperiod
                    DR2(2) = CboBra.Text
                    DR2(18) = 0
                    DR2(3) = Key
                    DR2(4) = desc
                    ' The same before/after split as for existing rows decides whether the new row
                    ' starts with negative opening amounts or with outgoing amounts in 13/14.
                    If trdate < DTPTgl1.Value.Date Then
                        DR2(5) -= qty
                        DR2(6) -= qty * hargasev / 1.1
                    Else
                        DR2(13) += qty
                        DR2(14) += qty * hargasev / 1.1
                    End If

                    DR2(15) = (DR2(5) + DR2(7) + DR2(9)) - (DR2(11) + DR2(13))
                    DR2(16) = (DR2(6) + DR2(8) + DR2(10)) - (DR2(12) + DR2(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(DR2)

                End If
            Loop
            myReader.Close()


            '========= RETUR NON INVOICE ( RETUR MARGIN )=======
            strSQL = "select a.`trdate`,a.`disc` as `disc`,b.`from_MSISDN`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfc b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @start AND @end) order by a.`trno`,c.`desc`"

            ' Fourth pass: invoice headers joined to a second detail table with no category
            ' filter. Each line removes stock from the item keyed on from_MSISDN followed by
            ' product.
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(strSQL, myMysqlConnection)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@start", STR)
            myCommand.Parameters.AddWithValue("@end", strperiodend)
            myReader = myCommand.ExecuteReader
            Do While myReader.Read
                trdate = myReader.GetDateTime("trdate")
                product = IIf(IsDBNull(myReader("product")), "", myReader("product"))
                desc = IIf(IsDBNull(myReader("desc")), "", myReader("desc"))
                produk = IIf(IsDBNull(myReader("from_MSISDN")), "", myReader("from_MSISDN"))
                qty = If(IsDBNull(myReader("qty")), 0D, myReader.GetDecimal("qty"))
                disc = If(IsDBNull(myReader("disc")), 0D, myReader.GetDecimal("disc"))
                Totdisc = If(IsDBNull(myReader("disca")), 0D, myReader.GetDecimal("disca"))
                Harga = If(IsDBNull(myReader("price")), 0D, myReader.GetDecimal("price"))
                marginHJ = If(IsDBNull(myReader("harga_modal")), 0D, myReader.GetDecimal("harga_modal"))


                Key = produk & product
                modal = 0

                ' A positive harga_modal on the line is used as the unit cost directly. A zero or
                ' negative one falls back to the same dated DtProductPrc lookup as the third pass,
                ' and the cost stays 0 when that finds nothing.
                If marginHJ <= 0 Then
                    Try
                        Dim dr5() As DataRow = DtProductPrc.Select("product='" & product.Replace("'", "''") & "'", "product,tgl")
                        Dim strper As String = trdate.ToString("yyyyMMdd")
                        For Each DR As DataRow In dr5
                            If strper = DR(1) Then
                                modal = DR(2)
                                Exit For
                            ElseIf strper > DR(1) Then
                                modal = DR(2)
                            ElseIf strper < DR(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    modal = marginHJ
                End If
                ' For example, 3 units at 2200 give 3 * 2200 / 1.1 = 6000.
                sisa = qty * modal / 1.1

                Dim adapg As Boolean = False
                For Each DR1 As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    ' These lines count as invoice outflow, so they use pair 11/12 like the second
                    ' pass.
                    If DR1(3).ToString.Trim = Key Then
                        adapg = True
                        If trdate < DTPTgl1.Value.Date Then
                            DR1(5) -= qty
                            DR1(6) -= sisa
                        Else
                            DR1(11) += qty
                            DR1(12) += sisa
                        End If
                        DR1(15) = (DR1(5) + DR1(7) + DR1(9)) - (DR1(11) + DR1(13))
                        DR1(16) = (DR1(6) + DR1(8) + DR1(10)) - (DR1(12) + DR1(14))
                        Exit For
                    End If
                Next
                ' Unlike the third pass, there is no destination side here. A missing item gets a
                ' new row that holds only this outflow.
                If adapg = False Then
                    Dim DRpg As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow

                    DRpg(0) = strcompany
                    DRpg(1) = strperiod
                    DRpg(2) = CboBra.Text
                    DRpg(18) = 0
                    DRpg(3) = Key
                    DRpg(4) = desc
                    If trdate < DTPTgl1.Value.Date Then
                        DRpg(5) -= qty
                        DRpg(6) -= sisa
                    Else
                        DRpg(11) += qty
                        DRpg(12) += sisa
                    End If

                    DRpg(15) = (DRpg(5) + DRpg(7) + DRpg(9)) - (DRpg(11) + DRpg(13))
                    DRpg(16) = (DRpg(6) + DRpg(8) + DRpg(10)) - (DRpg(12) + DRpg(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(DRpg)

                End If

            Loop
            myReader.Close()
        Catch myerror As Exception

            ' A failure in any pass stops the remaining passes. Changes already made to the stock
            ' table stay in place.
            MessageBox.Show("Error Code " & myerror.Message)

        End Try

        ' Runs after the Catch, so the connection is closed on both success and failure.
        myMysqlConnection.Close()
    End Sub
End Class
