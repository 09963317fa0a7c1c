' Produces a top-up transaction report for one branch. NonCabang turns the form's radio buttons
' and check boxes into a set of topup_type codes. It then queries the joined header and detail
' invoice tables for that branch over a date range, plus an optional invoice-number range, and
' copies each row into the DTSEV table of a DSLapPenjualan dataset. That dataset feeds an
' RPTPjSevNALDt report, which gets a "printed by" stamp and the chosen ranges as parameters and is
' shown in the CRptV viewer. The connection settings, branch, user and print permission all come
' from NorneMexMod values.
Imports MySql.Data.MySqlClient

Partial Public Class FrmPjSEVPrint
    Inherits System.Windows.Forms.Form

    Private Sub NonCabang()
        Dim MyConnection1 As MySqlConnection = New MySqlConnection
        Dim MyCommand2 As MySqlCommand
        Dim MyReader2 As MySqlDataReader
        Dim dsLapKS1 As DSLapPenjualan
        Dim rptLapAKS1 As RPTPjSevNALDt

        ' The wait cursor set here is put back only by the last statement of the method.
        Me.Cursor = Cursors.WaitCursor
        Dim strPrintE As String = ""

        ' The connection is built by NorneMex1.F_con from the four NorneMexMod settings passed
        ' here.
        MyConnection1 = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        dsLapKS1 = New DSLapPenjualan
        Dim dtbtgl, dtstgl As String

        dtbtgl = DTpTglA.Value.ToString("yyyy-MM-dd")
        dtstgl = DTpTglB.Value.ToString("yyyy-MM-dd")

        ' Each of these eight holds one topup_type code or stays empty, and all eight always go
        ' into the query's OR list. A code left empty compares topup_type with an empty string.
        ' Integer literals assigned below are converted by Visual Basic, so TLD holds "1" and not
        ' a number.
        Dim TLD As String = ""
        Dim D2 As String = ""
        Dim SD As String = ""
        Dim D1 As String = ""
        Dim RS1 As String = ""
        Dim RS2 As String = ""
        Dim RS3 As String = ""
        Dim EU As String = ""

        ' In the RBTLD group, codes 1 and 2 are set only when exactly one of CBSDC and CBSDE is
        ' checked, and code 7 follows CBTLD. All three boxes checked, or none, selects all three
        ' codes. For example, CBSDC and CBSDE checked with CBTLD clear gives only code 7.
        If RBTLD.Checked Then
            If CBSDC.Checked = True And CBSDE.Checked = False Then
                TLD = 1
            End If
            If CBSDE.Checked = True And CBSDC.Checked = False Then
                D2 = 2
            End If
            If CBTLD.Checked = True Then
                SD = 7
            End If
            If (CBSDE.Checked = True And CBSDC.Checked = True And CBTLD.Checked = True) Or (CBSDE.Checked = False And CBSDC.Checked = False And CBTLD.Checked = False) Then
                TLD = 1
                D2 = 2
                SD = 7
            End If
        End If

        ' Same pattern for RBSD. Codes 3 and 4 each need exactly one of CBRSC and CBRSE checked,
        ' while 6 and 8 follow CBSDC1 and CBSDE1. All four boxes checked, or none, selects all
        ' four codes.
        If RBSD.Checked Then
            If CBRSC.Checked = True And CBRSE.Checked = False Then
                D1 = 3
            End If
            If CBRSE.Checked = True And CBRSC.Checked = False Then
                RS1 = 4
            End If
            If CBSDC1.Checked = True Then
                RS2 = 6
            End If
            If CBSDE1.Checked = True Then
                RS3 = 8
            End If
            If (CBRSE.Checked = True And CBRSC.Checked = True And CBSDC1.Checked = True And CBSDE1.Checked = True) Or (CBRSE.Checked = False And CBRSC.Checked = False And CBSDC1.Checked = False And CBSDE1.Checked = False) Then
                D1 = 3
                RS1 = 4
                RS2 = 6
                RS3 = 8
            End If
        End If

        ' Code 5 is set under RBRS when CBEU is checked or when CBRSE, a box from the RBSD group,
        ' is clear.
        If RBRS.Checked Then
            If CBEU.Checked = True Or CBRSE.Checked = False Then
                EU = 5
            End If
        End If
        Try
            MyConnection1.Open()

            ' A blank in either invoice box drops the invoice-number range and orders by trno
            ' only. With both boxes filled, trno must lie between the two values inclusive, and
            ' rows are ordered by branch then trno.
            If TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                strPrintE = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                strPrintE += "b.`topup_type`,b.`from_MSISDN`,b.`to_MSISDN`,b.`dt_topup`,b.`disc_type`,b.`Qty` as `TopUp`,b.`disca`,b.`bayar` "
                strPrintE += "from trhinvfa a, trdinvfb b "
                ' Both query forms keep only rows of NorneMexMod.strgbra and join header to detail
                ' on branch and trno. The yyyy-MM-dd strings make the date BETWEEN include both
                ' end days.
                strPrintE += " where a.`branch`=b.`branch` and  a.`branch` = '" & NorneMexMod.strgbra & "' AND  a.`trno`= b.`trno` AND (b.`topup_type` = '" & TLD & "' or b.`topup_type` = '" & D2 & "' or b.`topup_type` = '" & SD & "' or b.`topup_type` = '" & D1 & "' or b.`topup_type` = '" & RS1 & "' or b.`topup_type` = '" & RS2 & "' or b.`topup_type` = '" & RS3 & "' or b.`topup_type` = '" & EU & "' ) AND (a.`trdate` BETWEEN '" & dtbtgl & "' AND '" & dtstgl & "')  order by a.`trno`"
            Else
                strPrintE = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                strPrintE += "b.`topup_type`,b.`from_MSISDN`,b.`to_MSISDN`,b.`dt_topup`,b.`disc_type`,b.`Qty` as `TopUp`,b.`disca`,b.`bayar` "
                strPrintE += "from trhinvfa a, trdinvfb b "
                strPrintE += " where a.`branch`=b.`branch` and a.`branch` = '" & NorneMexMod.strgbra & "' AND  a.`trno`= b.`trno` AND (a.`trno` BETWEEN @InvA AND @InvB) AND (b.`topup_type` = '" & TLD & "' or b.`topup_type` = '" & D2 & "' or b.`topup_type` = '" & SD & "' or b.`topup_type` = '" & D1 & "' or b.`topup_type` = '" & RS1 & "' or b.`topup_type` = '" & RS2 & "' or b.`topup_type` = '" & RS3 & "' or b.`topup_type` = '" & EU & "') AND (a.`trdate` BETWEEN '" & dtbtgl & "' AND '" & dtstgl & "')  order by a.`branch`,a.`trno`"
            End If

            MyCommand2 = New MySqlCommand(strPrintE, MyConnection1)
            ' Both parameters are added for either query, though the form without an invoice range
            ' has no placeholders for them.
            MyCommand2.Parameters.AddWithValue("@InvA", TBoxInvA.Text)
            MyCommand2.Parameters.AddWithValue("@InvB", TBoxInvB.Text)
            MyReader2 = MyCommand2.ExecuteReader
            Dim trno1, branch As String
            Dim tgltrans As Date
            Dim branch1 As String
            Dim paymethod As String
            Dim telp As String
            Dim tgltpup As Date
            Dim disc_type As String
            Dim topup_type As String
            Dim qty, hrg, disca, bayar, tagihan, nota As Decimal
            ' The table is emptied before filling, so the report holds only this query's rows.
            dsLapKS1.Tables("DTSEV").Clear()

            'read the filtered transactions into the report table
            Do While MyReader2.Read
                ' Each transaction number gets the prefix "DAA." for the report. trdate and
                ' dt_topup are read without a DBNull check.
                trno1 = "DAA." & IIf(IsDBNull(MyReader2.Item("trno")) = True, "", MyReader2.Item("trno"))
                tgltrans = MyReader2.Item("trdate")
                branch = IIf(IsDBNull(MyReader2.Item("cd_sales")) = True, "", MyReader2.Item("cd_sales"))
                branch1 = IIf(IsDBNull(MyReader2.Item("branch")) = True, "", MyReader2.Item("branch"))
                tagihan = IIf(IsDBNull(MyReader2.Item("tagihan")) = True, "", MyReader2.Item("tagihan"))
                disca = IIf(IsDBNull(MyReader2.Item("hdisca")) = True, "", MyReader2.Item("hdisca"))
                ' nota adds the header discount back to the billed amount; for example, tagihan
                ' 90000 and hdisca 10000 give nota 100000.
                nota = tagihan + disca
                tgltpup = MyReader2.Item("dt_topup")
                topup_type = IIf(IsDBNull(MyReader2.Item("topup_type")) = True, "", MyReader2.Item("topup_type"))
                telp = IIf(IsDBNull(MyReader2.Item("from_MSISDN")) = True, "", MyReader2.Item("from_MSISDN"))
                paymethod = IIf(IsDBNull(MyReader2.Item("to_MSISDN")) = True, "", MyReader2.Item("to_MSISDN"))
                disc_type = IIf(IsDBNull(MyReader2.Item("disc_type")) = True, "", MyReader2.Item("disc_type"))
                qty = IIf(IsDBNull(MyReader2.Item("TopUp")) = True, "", MyReader2.Item("TopUp"))
                hrg = IIf(IsDBNull(MyReader2.Item("disca")) = True, "", MyReader2.Item("disca"))
                bayar = IIf(IsDBNull(MyReader2.Item("bayar")) = True, "", MyReader2.Item("bayar"))

                ' Values are placed by column position 0 to 12, so this order must match DTSEV's
                ' column order. from_MSISDN lands in column 3 and to_MSISDN in column 4.
                Dim drow As DataRow = dsLapKS1.Tables("DTSEV").NewRow
                drow(0) = trno1
                drow(1) = tgltrans
                drow(2) = topup_type
                drow(3) = telp
                drow(4) = paymethod
                drow(5) = tgltpup
                drow(6) = disc_type
                drow(7) = qty
                drow(8) = hrg
                drow(9) = bayar
                drow(10) = nota
                drow(11) = disca
                drow(12) = tagihan
                dsLapKS1.Tables("DTSEV").Rows.Add(drow)

            Loop
            MyReader2.Close()

        Catch ex As Exception
            ' A failure while opening, querying or reading is only shown in a message box. The
            ' method then still builds and shows the report with whatever rows were added before
            ' the failure.
            MessageBox.Show("Error code " & ex.Message)
        End Try
        MyConnection1.Close()

        rptLapAKS1 = New RPTPjSevNALDt

        ' The stamp is the trimmed, uppercased user name, a backslash, the date as year, month and
        ' day, another backslash, then hours, minutes and seconds.
        Dim strprint As String
        ' The month, day and time parts are padded to two digits. For example, 9:05:03 prints
        ' as "090503".
        strprint = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

        Dim dtstglmulai, dtstglakhir As Date
        Dim InvStart, InvEnd As String

        ' The formatted strings are converted back to Date, so both report date parameters carry
        ' the chosen day at midnight.
        dtstglmulai = DTpTglA.Value.ToString("yyyy-MM-dd")
        dtstglakhir = DTpTglB.Value.ToString("yyyy-MM-dd")
        InvStart = TBoxInvA.Text
        InvEnd = TBoxInvB.Text

        rptLapAKS1.SetDataSource(dsLapKS1)
        rptLapAKS1.SetParameterValue("strprinted", strprint)
        rptLapAKS1.SetParameterValue("tglmulai", dtstglmulai)
        rptLapAKS1.SetParameterValue("tglAkhir", dtstglakhir)
        rptLapAKS1.SetParameterValue("InvA", InvStart)
        rptLapAKS1.SetParameterValue("InvB", InvEnd)
        CRptV.Visible = True
        ' A report the viewer already holds is disposed before being replaced, unless it is this
        ' same object.
        If CRptV.ReportSource IsNot rptLapAKS1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptLapAKS1

        ' Only intPrint equal to 1 shows the print and export buttons; any other value hides both.
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

End Class
