' Loads every open balance for one salesperson into the DTAR table and shows the totals in the
' CEdt editors. Two queries run in turn on one connection. The first reads trhinvfa invoices, each
' joined to the customer, supplier or branch master according to type_cust. The second reads
' trharsafa balances. Row numbers and the running totals carry over from the first pass into the
' second, and the editors are written only after both passes finish. The result is True only if at
' least one row was added; in that case tool 1 is re-enabled when intCreate is 1.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class FrmPenerimaan
    Inherits System.Windows.Forms.Form

#Region "Show Data AR Unpaid"
    Function FTampil1(ByVal strsales As String)
        ' Both tools are disabled while loading, but only tool 1 is switched back on at the end;
        ' tool 2 stays disabled.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim myData As MySqlDataReader
        Dim tglnow As String = DTPTgl.Value.ToString("yyyy-MM-dd")

        Dim bol As Boolean

        OldStrdst = ""
        bol = False

        ' Clearing first makes each call replace the grid contents rather than append, and
        ' numbering restarts at 1.
        DTAR.Rows.Clear()

        ' These totals start at zero on every call. ChgAmt and TotTagih always receive the same
        ' amounts, so CEdtBayar and CEdtTagih end up equal.
        Dim ChgAmt, PayCsh, PayEByank, PayCredit, PayCek, OSAmt, PayAmt, TagihAmt, TotTagih, TotTunai, TotEBank As Decimal

        Dim DueDate As Date
        Dim objTra As ObteNiaTra
        Dim No As Integer
        Dim NoTrans As Integer
        Dim KdTransTemp As String

        Try

            mycn.Open()

            ' With no server chosen, a UNION covers type_cust '3', '2' and '1'. With a server,
            ' only type '3' customers are read, matched through msisdn2 to the master_server row
            ' whose sd_bayangan equals the chosen text. The test <>0 also keeps overpaid invoices
            ' with negative balances.
            If CBoxServer.Text.Trim = "" Then
                mySQL = "select distinct a.`type_cust`,a.`cd_cust`,b.`name`,a.`dt_due_pay`,a.`trno`,a.`no_faktur`,a.`tagihan`,a.`penerimaan`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit` from `trhinvfa` a, `master_customer` b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`type_cust`='3' and a.`tagihan`-a.`penerimaan`<>0 and a.`branch`=@branch and a.`cd_sales`=@sales and a.`trdate`<=@tgl"
                mySQL &= " UNION select distinct a.`type_cust`,a.`cd_cust`,b.`name`,a.`dt_due_pay`,a.`trno`,a.`no_faktur`,a.`tagihan`,a.`penerimaan`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit` from `trhinvfa` a, `master_supplier` b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`type_cust`='2' and a.`tagihan`-a.`penerimaan`<>0 and a.`branch`=@branch and a.`cd_sales`=@sales and a.`trdate`<=@tgl"
                mySQL &= " UNION select distinct a.`type_cust`,a.`cd_cust`,b.`name`,a.`dt_due_pay`,a.`trno`,a.`no_faktur`,a.`tagihan`,a.`penerimaan`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit` from `trhinvfa` a, `master_branch` b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`type_cust`='1' and a.`tagihan`-a.`penerimaan`<>0 and a.`branch`=@branch and a.`cd_sales`=@sales and a.`trdate`<=@tgl"
            Else
                mySQL = "select distinct a.`type_cust`,a.`cd_cust`,b.`name`,a.`dt_due_pay`,a.`trno`,a.`no_faktur`,a.`tagihan`,a.`penerimaan`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit` from `trhinvfa` a, `master_customer` b,`master_customer_sev` c,master_server d where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and b.`branch`=c.`branch` and  b.`code`=c.`cd_cust` and b.`branch`=d.`branch` and c.`msisdn2`=d.`rs` and d.`sd_bayangan`=@server and a.`type_cust`='3' and a.`tagihan`-a.`penerimaan`<>0 and a.`branch`=@branch and a.`cd_sales`=@sales and a.`trdate`<=@tgl"
            End If

            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@server", CBoxServer.Text.Trim)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@sales", strsales)
            ' trdate is compared with a yyyy-MM-dd string, so rows dated on or before the picked
            ' day are included.
            myCommand.Parameters.AddWithValue("@tgl", tglnow)
            myData = myCommand.ExecuteReader
            No = 0

            objTra = New ObteNiaTra
            ' The prefix is fetched once and shared by all invoice rows.
            KdTransTemp = objTra.F_formcode("INV")

            While myData.Read
                PayAmt = 0
                OSAmt = 0

                Dim CustC As String = IIf(IsDBNull(myData.Item("cd_cust")), "", myData.Item("cd_cust"))
                Dim CustT As String = IIf(IsDBNull(myData.Item("type_cust")), "", myData.Item("type_cust"))
                ' A missing due date falls back to the current moment; only its date part is
                ' stored in column 15.
                DueDate = If(IsDBNull(myData.Item("dt_due_pay")), Now, myData.GetDateTime("dt_due_pay"))
                Dim FakNo As String = IIf(IsDBNull(myData.Item("no_faktur")), "", myData.Item("no_faktur"))
                NoTrans = IIf(IsDBNull(myData.GetInt32("trno")), 0, myData.GetInt32("trno"))
                PayAmt = If(IsDBNull(myData.Item("penerimaan")), 0D, myData.GetDecimal("penerimaan"))
                TagihAmt = If(IsDBNull(myData.Item("tagihan")), 0D, myData.GetDecimal("tagihan"))

                PayCsh = If(IsDBNull(myData.Item("pay_cash")), 0D, myData.GetDecimal("pay_cash"))
                PayEByank = If(IsDBNull(myData.Item("pay_ebank")), 0D, myData.GetDecimal("pay_ebank"))
                PayCredit = If(IsDBNull(myData.Item("pay_credit")), 0D, myData.GetDecimal("pay_credit"))
                PayCek = If(IsDBNull(myData.Item("pay_cek")), 0D, myData.GetDecimal("pay_cek"))

                ' For example, tagihan 500000 with penerimaan 200000 gives 300000 outstanding,
                ' which goes into columns 3 and 18 and into both running totals.
                OSAmt = TagihAmt - PayAmt
                ChgAmt += OSAmt
                TotTagih += OSAmt
                Dim CustN As String = IIf(IsDBNull(myData.Item("name")), "", myData.Item("name"))

                No += 1
                Dim row1 As DataRow = DTAR.NewRow
                row1(0) = No
                row1(2) = FakNo
                row1(3) = OSAmt
                row1(5) = 1
                ' The key pads the prefix to three characters before the number, so a
                ' two-character prefix gets one space before trno.
                row1(9) = KdTransTemp & Space(3 - KdTransTemp.Length) & CStr(NoTrans)
                row1(10) = CustT
                row1(11) = CustN
                row1(12) = CustC
                row1(13) = KdTransTemp
                row1(14) = NoTrans
                row1(15) = DueDate.Date
                ' If nothing has been received yet, the invoice's cash plus credit goes to column
                ' 4 and its e-bank plus check goes to column 16. After any receipt, the whole
                ' balance goes to column 4 and column 16 is 0.
                If PayAmt = 0 Then
                    row1(4) = PayCsh + PayCredit
                    row1(16) = PayEByank + PayCek
                Else
                    row1(4) = OSAmt
                    row1(16) = 0
                End If
                row1(18) = OSAmt
                DTAR.Rows.Add(row1)

                ' The totals are read back from the row, so they follow whichever branch filled
                ' it.
                TotTunai += row1(4)
                TotEBank += row1(16)

                ' When both amounts are positive, "E" overwrites "T". When neither is positive,
                ' column 19 stays unset.
                If row1(4) > 0 Then row1(19) = "T"
                If row1(16) > 0 Then row1(19) = "E"
                bol = True
            End While
            myData.Close()

            ' No is not reset, so these rows continue the numbering after the invoices, under a
            ' second prefix.
            KdTransTemp = objTra.F_formcode("APA")
            ' Only positive balances are read here, unlike the <>0 filter on invoices; the
            ' difference is returned under the alias tagihan.
            mySQL = "select distinct `trno`,`tagihan`- `penerimaan` as `tagihan` from `trharsafa` where `tagihan`- `penerimaan`>0 AND `branch`=@branch and `cd_sales`=@sales and `trdate`<=@tgl"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@sales", strsales)
            myCommand.Parameters.AddWithValue("@tgl", tglnow)
            myData = myCommand.ExecuteReader
            Do While myData.Read
                NoTrans = IIf(IsDBNull(myData.GetInt32("trno")), 0, myData.GetInt32("trno"))
                OSAmt = IIf(IsDBNull(myData.GetDecimal("tagihan")), 0, myData.GetDecimal("tagihan"))

                ChgAmt += OSAmt
                TotTagih += OSAmt
                ' The whole balance counts as cash, so TotEBank gets nothing from these rows. They
                ' carry type "4", the sales name and code, and the picked date.
                TotTunai += OSAmt

                No += 1
                Dim row1 As DataRow = DTAR.NewRow
                row1(0) = No
                row1(3) = OSAmt
                row1(4) = OSAmt
                row1(5) = 1
                row1(9) = KdTransTemp & Space(3 - KdTransTemp.Length) & CStr(NoTrans)
                row1(10) = "4"
                row1(11) = CboSales.Text
                row1(12) = strsales
                row1(13) = KdTransTemp
                row1(14) = NoTrans
                row1(15) = DTPTgl.Value
                row1(18) = OSAmt
                DTAR.Rows.Add(row1)

                bol = True
            Loop
            myData.Close()

            ' If an exception occurs, these lines are skipped: the editors keep their old values
            ' while DTAR may be partly filled.
            CEdtTagih.Value = TotTagih
            CEdtTunai.Value = TotTunai
            CEdtEBanking.Value = TotEBank
            CEdtBayar.Value = ChgAmt

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
            ' A failure forces a False result even if rows were already added.
            bol = False
        End Try
        ' The connection is closed outside the Try, so it runs after both success and a caught
        ' error.
        mycn.Close()
        Me.Cursor = Cursors.Default
        If bol = True And intCreate = 1 Then
            TBarM.Tools(1).SharedProps.Enabled = True
        End If
        Return bol
    End Function
#End Region
End Class
