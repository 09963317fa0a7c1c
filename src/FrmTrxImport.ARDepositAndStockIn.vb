' Builds draft journal entries for one branch and day from three sources: customer invoice
' payments, salesperson deposits and stock transfer lines. Headers go into Dttrx and account lines
' into DtTrxd. Each line holds its header's sequence number in column 6 and a reference of form
' code, dot and transaction number in column 7, which ties lines to headers. No method here clears
' the tables or the TBoxDebet and TBoxKredit totals, so repeated loads accumulate. After loading,
' each method marks grid rows whose lines lack an account number, and if any are found it hides
' BtnSave and shows BtnProses.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class FrmTrxImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each payment row produces one header and two lines for the paid amount: a debit to the
    ''' account in strrekcit and a credit to the customer's receivable account.
    ''' </summary>
    Public Sub PInvar(ByVal strtgl As String)
        Me.Cursor = Cursors.WaitCursor
        Dim ii, ii2 As Integer
        Dim MyCon As New MySqlConnection

        MyCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim MySqlCom As MySqlCommand
        Dim MySqlDR As MySqlDataReader
        Dim strSQL As String = ""
        ' Form code for these entries; it prefixes the reference in column 7 of every line added
        ' below.
        Dim strkode As String = NorneMexTra1.F_formcode("INV")
        Try
            Dim MyRow, MyRowd, D1Row As DataRow
            MyCon.Open()
            ' Only payments are taken whose customer has type_cust 3, whose invoice type is
            ' neither 005 nor 014 and whose salesperson's jenis is not SDB, since PDepositSDB
            ' loads the SDB salespeople. Dashes are stripped from the receivable account so it can
            ' match the GL account table, and the left join keeps customers with no match, leaving
            ' the account name null.
            strSQL = " select a.`trno`,a.`trdate`,d.`name`,b.inv_no,b.pembayaran,c.`type`,replace(d.`rek_piutang_dagang`,'-','') as `rek_piutang_dagang`,d1.`name` as `nm_piutang_dagang` from trharfa a,trdarfa b,trhinvfa c,master_sales c1,master_customer d left join " + StrdbGL + ".`master_rek_sub2` d1 on (replace(d.`rek_piutang_dagang`,'-','')=d1.account) where a.branch=b.branch and a.trno=b.trno and a.branch=c.branch and b.inv_no=c.trno and c.branch=c1.branch  and c.cd_sales=c1.code and c.`type`<>'005' and c.`type`<>'014' and b.`branch`=d.`branch` AND b.`type_cust`='3' AND b.`cd_cust`=d.`code` and c1.jenis<>'SDB' and a.`branch`=@branch AND a.`trdate`=@tgl "
            strSQL = strSQL + " order by a.`trdate`,b.inv_no"

            MySqlCom = New MySqlCommand(strSQL, MyCon)
            MySqlCom.Parameters.AddWithValue("@branch", strgbra)
            MySqlCom.Parameters.AddWithValue("@tgl", strtgl)
            MySqlDR = MySqlCom.ExecuteReader
            While MySqlDR.Read
                ' The sequence number continues from rows already in Dttrx, so with 3 existing
                ' rows the next header gets 4; both lines store it in column 6 to point back here.
                ii = Dttrx.Rows.Count + 1
                MyRow = Dttrx.NewRow()
                MyRow(0) = ii
                ' A null invoice number becomes 0, which is also the number used in the line
                ' references.
                MyRow(1) = IIf(IsDBNull(MySqlDR.Item("inv_no")) = True, 0, MySqlDR.Item("inv_no"))
                MyRow(2) = MySqlDR.GetDateTime("trdate")
                MyRow(3) = ""
                MyRow(4) = IIf(IsDBNull(MySqlDR.Item("name")) = True, "", MySqlDR.Item("name"))
                MyRow(5) = ""
                MyRow(6) = IIf(IsDBNull(MySqlDR.Item("pembayaran")) = True, 0, MySqlDR.Item("pembayaran"))
                Dttrx.Rows.Add(MyRow)

                'detail journal
                MyRowd = DtTrxd.NewRow
                'rekening CIT
                MyRowd(0) = strrekcit
                MyRowd(1) = strnmcit
                MyRowd(2) = MyRow(6)
                MyRowd(3) = 0
                MyRowd(5) = MyRow(1)
                MyRowd(6) = ii
                ' Form code, a dot and the invoice number, so both lines of one payment share the
                ' same reference.
                MyRowd(7) = strkode & "." & MyRow(1)
                DtTrxd.Rows.Add(MyRowd)

                'Piutang Dagang
                D1Row = DtTrxd.NewRow
                ' A null receivable account gives an empty account here, which is what the check
                ' after loading looks for.
                D1Row(0) = IIf(IsDBNull(MySqlDR.Item("rek_piutang_dagang")) = True, "", MySqlDR.Item("rek_piutang_dagang"))
                D1Row(1) = IIf(IsDBNull(MySqlDR.Item("nm_piutang_dagang")) = True, "", MySqlDR.Item("nm_piutang_dagang"))
                D1Row(2) = 0
                D1Row(3) = MyRow(6)
                D1Row(5) = MyRow(1)
                D1Row(6) = ii
                D1Row(7) = strkode & "." & MyRow(1)
                DtTrxd.Rows.Add(D1Row)

                ' Both totals grow by the same paid amount, so each payment keeps debit and credit
                ' equal.
                TBoxDebet.Value += MyRowd(2)
                TBoxKredit.Value += D1Row(3)
            End While
            MySqlDR.Close()
        Catch myerror As Exception
            ' Any database error is shown and reading stops; headers and lines added before it
            ' stay in the tables and totals.
            MessageBox.Show(myerror.Message)
        End Try
        MyCon.Close()
        Cursor = Cursors.Default
        GrdJ.DisplayLayout.Bands(1).Columns(2).SortIndicator = SortIndicator.Descending

        ii2 = 0
        ' For each line with an empty account, the grid row whose first cell equals the line's
        ' sequence number is coloured red and counted. The count is per line, so a transaction
        ' with two such lines counts twice.
        For Each MyRowd As DataRow In DtTrxd.Select("norek=''", "norek")
            For Each dtrow As UltraGridRow In GrdJ.Rows
                If dtrow.Cells(0).Value = MyRowd(6) Then
                    dtrow.CellAppearance.BackColor = Color.Red
                    ii2 += 1
                    Exit For
                End If
            Next
        Next
        ' Any missing account blocks saving: BtnSave is hidden and BtnProses shown so the data is
        ' corrected first.
        If ii2 > 0 Then
            MessageBox.Show("Ada " & ii2 & " trx yang tidak ada No Rekening, Harus dibenarin dulu sebelum bisa disimpan")
            BtnProses.Visible = True
            BtnSave.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Loads deposits only for salespeople whose jenis is SDB. Each deposit gets a header carrying
    ''' the bank account from strrekbank in column 9 and a single credit line to the salesperson's
    ''' deposit account, so only TBoxKredit grows here.
    ''' </summary>
    Public Sub PDepositSDB(ByVal strtgl As String)
        Me.Cursor = Cursors.WaitCursor
        Dim ii, ii2 As Integer
        Dim MyCon As New MySqlConnection
        Dim MySqlCom As MySqlCommand
        Dim MySqlDR As MySqlDataReader
        Dim strkode As String = NorneMexTra1.F_formcode("DPU")
        MyCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strSQL As String = ""

        Try
            Dim MyRow, MyRowd As DataRow
            MyCon.Open()
            ' The deposit account has its dashes removed before matching the GL table; the left
            ' join keeps salespeople whose account is not found, with a null account name.
            strSQL = "select a.`trno`,a.`tgl`,a.`jenis`,a.`kd_sls`,b.`name`,a.`deposit`,replace(b.`rek_deposit`,'-','') as `rek_deposit`,b1.`name` as `nm_rek_deposit` from `api_sales_deposit` a,master_sales b left join " + StrdbGL + ".`master_rek_sub2` b1 on (replace(b.`rek_deposit`,'-','')=b1.account) where a.`branch`=b.`branch` and a.`kd_sls`=b.code and b.jenis='SDB' and a.`branch`=@branch AND a.`tgl`=@tgl "
            strSQL = strSQL + " order by a.`tgl`,a.trno"

            MySqlCom = New MySqlCommand(strSQL, MyCon)
            MySqlCom.Parameters.AddWithValue("@branch", strgbra)
            MySqlCom.Parameters.AddWithValue("@tgl", strtgl)
            MySqlDR = MySqlCom.ExecuteReader
            While MySqlDR.Read
                ii = Dttrx.Rows.Count + 1
                MyRow = Dttrx.NewRow()
                MyRow(0) = ii
                ' The deposit's own trno fills column 1 and the line references, with 0 when null.
                MyRow(1) = IIf(IsDBNull(MySqlDR.Item("trno")) = True, 0, MySqlDR.Item("trno"))
                MyRow(2) = MySqlDR.GetDateTime("tgl")
                MyRow(3) = ""
                MyRow(4) = IIf(IsDBNull(MySqlDR.Item("name")) = True, "", MySqlDR.Item("name"))
                MyRow(5) = ""
                MyRow(6) = IIf(IsDBNull(MySqlDR.Item("deposit")) = True, 0, MySqlDR.Item("deposit"))
                MyRow(9) = strrekbank
                Dttrx.Rows.Add(MyRow)

                'detail journal
                MyRowd = DtTrxd.NewRow
                'Deposit sales
                MyRowd(0) = IIf(IsDBNull(MySqlDR.Item("rek_deposit")) = True, "", MySqlDR.Item("rek_deposit"))
                MyRowd(1) = IIf(IsDBNull(MySqlDR.Item("nm_rek_deposit")) = True, "", MySqlDR.Item("nm_rek_deposit"))
                MyRowd(2) = 0
                MyRowd(3) = MyRow(6)
                MyRowd(5) = MyRow(1)
                MyRowd(6) = ii
                MyRowd(7) = strkode & "." & MyRow(1)
                DtTrxd.Rows.Add(MyRowd)

                TBoxKredit.Value += MyRowd(3)
            End While
            MySqlDR.Close()
        Catch myerror As Exception
            MessageBox.Show(myerror.Message)
        End Try
        MyCon.Close()
        Cursor = Cursors.Default
        GrdJ.DisplayLayout.Bands(1).Columns(2).SortIndicator = SortIndicator.Descending

        ii2 = 0
        ' Same empty-account check as in PInvar, matching lines to grid rows by sequence number.
        For Each MyRowd As DataRow In DtTrxd.Select("norek=''", "norek")
            For Each dtrow As UltraGridRow In GrdJ.Rows
                If dtrow.Cells(0).Value = MyRowd(6) Then
                    dtrow.CellAppearance.BackColor = Color.Red
                    ii2 += 1
                    Exit For
                End If
            Next
        Next
        If ii2 > 0 Then
            MessageBox.Show("Ada " & ii2 & " trx yang tidak ada No Rekening, Harus dibenarin dulu sebelum bisa disimpan")
            BtnProses.Visible = True
            BtnSave.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Turns stock transfer lines into journal entries valued from price history. Lines sharing a
    ''' trno merge into one header and one credit line to the source branch's payable account. Each
    ''' line adds its own debit line to the product's account from DtNorek.
    ''' </summary>
    Public Sub PMutasiM(ByVal strtgl As String)
        Me.Cursor = Cursors.WaitCursor
        Dim MyCon As New MySqlConnection
        Dim MySqlCom As MySqlCommand
        Dim MySqlDR As MySqlDataReader
        Dim strSQL As String = ""
        Dim strkode As String = NorneMexTra1.F_formcode("WPB")

        MyCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim ada As Boolean
        Dim ntrno As Integer
        Dim nprc As Decimal
        Dim strprd As String
        Dim strrk As String
        Dim trdate As Date
        Dim dheader As Decimal
        Dim ii As Integer
        Try
            Dim MyRow, MyRowc, MyRowd, D1Row, D2Row As DataRow

            MyCon.Open()

            ' Accepts headers with jenis_srn 1 and type 006, or jenis_srn 2 and type 003. Branch
            ' and payable account come from left joins, so a missing branch or account gives null
            ' values instead of dropping the line.
            strSQL = "select a.trno,a.trdate,b.product,b.qty,a1.name,replace(a1.`rek_hutang_dagang`,'-','') as `rek_hutang_dagang`,a2.`name` as nm_hutang_dagang from trhsrnfa a left join master_branch a1 on (a.branch=a1.branch and a.cd_from=a1.code) "
            strSQL = strSQL & " left join " & StrdbGL & ".`master_rek_sub2` a2 on (replace(a1.`rek_hutang_dagang`,'-','')=a2.account),trdsrnfa b "
            strSQL = strSQL & " where a.branch=b.branch and a.trno=b.trno and ((a.jenis_srn='1' and a.`type`='006') or (a.jenis_srn='2' and a.`type`='003')) "
            strSQL = strSQL & " and a.`branch`=@branch AND a.`trdate`=@tgl order by a.`trdate`,a.trno"
            MySqlCom = New MySqlCommand(strSQL, MyCon)
            MySqlCom.Parameters.AddWithValue("@branch", strgbra)
            MySqlCom.Parameters.AddWithValue("@tgl", strtgl)
            MySqlDR = MySqlCom.ExecuteReader

            While MySqlDR.Read
                ntrno = IIf(IsDBNull(MySqlDR.Item("trno")) = True, 0, MySqlDR.Item("trno"))
                strprd = IIf(IsDBNull(MySqlDR.Item("product")) = True, "", MySqlDR.Item("product"))
                strrk = IIf(IsDBNull(MySqlDR.Item("rek_hutang_dagang")) = True, "", MySqlDR.Item("rek_hutang_dagang"))
                trdate = MySqlDR.GetDateTime("trdate")
                dheader = IIf(IsDBNull(MySqlDR.Item("qty")) = True, 0, MySqlDR.Item("qty"))
                nprc = 0
                Try
                    ' Prices are scanned in ascending date order and compared with the transfer
                    ' date as yyyyMMdd. An equal date takes that price and stops; an earlier price
                    ' date takes it and keeps going; a later one stops. With price dates D1 < D2
                    ' and a transfer date between them, D1's price is kept, so the result is the
                    ' latest price on or before the transfer date.
                    For Each Mprc As DataRow In DtProductPrc.Select("product='" & strprd & "'", "product,tgl")
                        Select Case trdate.ToString("yyyyMMdd")
                            Case Mprc(1)
                                nprc = Mprc(2)
                                Exit For
                            Case Is > Mprc(1)
                                nprc = Mprc(2)
                            Case Is < Mprc(1)
                                Exit For
                        End Select
                    Next
                Catch myerror As Exception
                End Try
                ' The line value is qty times price divided by 1.1, so qty 10 at price 110 gives
                ' 1000. A zero or negative qty or price gives 0, but the header and lines are
                ' still created.
                If dheader > 0 And nprc > 0 Then
                    dheader = (dheader * nprc) / 1.1
                Else
                    dheader = 0
                End If
                ada = False
                ' Merging is by trno alone. The first Dttrx row with that number, even one from an
                ' earlier load, absorbs the value and supplies its sequence number for the lines
                ' below.
                For Each MyRow In Dttrx.Select("trno=" & ntrno, "trno")
                    ii = MyRow(0)
                    MyRow(6) += dheader
                    ada = True
                    Exit For
                Next
                If ada = False Then
                    ii = Dttrx.Rows.Count + 1
                    MyRowc = Dttrx.NewRow()
                    MyRowc(0) = ii
                    MyRowc(1) = ntrno
                    MyRowc(2) = MySqlDR.GetDateTime("trdate")
                    MyRowc(3) = ""
                    MyRowc(4) = IIf(IsDBNull(MySqlDR.Item("name")) = True, "", MySqlDR.Item("name"))
                    MyRowc(5) = ""
                    MyRowc(6) = dheader
                    Dttrx.Rows.Add(MyRowc)
                End If
                ada = False
                ' An existing line for the same trno and payable account is extended instead of
                ' duplicated, so the credit side stays one line per transaction and account.
                For Each MyRowd In DtTrxd.Select("trno=" & ntrno & " and norek='" & strrk.Trim & "'", "trno,norek")
                    MyRowd(3) += dheader
                    TBoxKredit.Value += dheader
                    ada = True
                    Exit For
                Next
                If ada = False Then
                    'hutang Dagang
                    D1Row = DtTrxd.NewRow
                    D1Row(0) = strrk
                    D1Row(1) = IIf(IsDBNull(MySqlDR.Item("nm_hutang_dagang")) = True, "", MySqlDR.Item("nm_hutang_dagang"))
                    D1Row(2) = 0
                    D1Row(3) = dheader
                    D1Row(5) = ntrno
                    D1Row(6) = ii
                    D1Row(7) = strkode & "." & ntrno
                    DtTrxd.Rows.Add(D1Row)

                    TBoxKredit.Value += dheader
                End If
                ada = False
                ' Only the first account mapped to the product is used, taking the account from
                ' column 1 and the name from column 4. Debit lines are never merged, so a transfer
                ' with three product lines gets three debit lines.
                For Each MyRowd_N As DataRow In DtNorek.Select("produk='" & strprd.Trim & "'", "produk")
                    ada = True
                    'rekening WIP
                    D2Row = DtTrxd.NewRow
                    D2Row(0) = MyRowd_N(1)
                    D2Row(1) = MyRowd_N(4)
                    D2Row(2) = dheader
                    D2Row(3) = 0
                    D2Row(5) = ntrno
                    D2Row(6) = ii
                    D2Row(7) = strkode & "." & ntrno
                    DtTrxd.Rows.Add(D2Row)

                    TBoxDebet.Value += dheader
                    Exit For
                Next
                ' Without a product mapping the debit line gets an empty account, so the check
                ' below marks the transaction and saving is blocked.
                If ada = False Then
                    D2Row = DtTrxd.NewRow
                    D2Row(0) = ""
                    D2Row(1) = ""
                    D2Row(2) = dheader
                    D2Row(3) = 0
                    D2Row(5) = ntrno
                    D2Row(6) = ii
                    D2Row(7) = strkode & "." & ntrno
                    DtTrxd.Rows.Add(D2Row)
                    TBoxDebet.Value += dheader
                End If

            End While
            MySqlDR.Close()
        Catch myerror As Exception
            MessageBox.Show(myerror.Message)
        End Try
        MyCon.Close()
        Cursor = Cursors.Default
        GrdJ.DisplayLayout.Bands(1).Columns(2).SortIndicator = SortIndicator.Descending

        ' ii is reused here as the count of lines with an empty account.
        ii = 0
        For Each MyRowd As DataRow In DtTrxd.Select("norek=''", "norek")
            For Each dtrow As UltraGridRow In GrdJ.Rows
                If dtrow.Cells(0).Value = MyRowd(6) Then
                    dtrow.CellAppearance.BackColor = Color.Red
                    ii += 1
                    Exit For
                End If
            Next
        Next
        If ii > 0 Then
            MessageBox.Show("Ada " & ii & " trx yang tidak ada No Rekening, Harus dibenarin dulu sebelum bisa disimpan")
            BtnProses.Visible = True
            BtnSave.Visible = False
        End If
    End Sub

End Class
