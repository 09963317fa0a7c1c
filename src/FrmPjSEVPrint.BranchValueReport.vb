' Builds a branch sales report from MySQL and shows it in a Crystal report viewer. Cabang turns
' the form's controls into query filters: a date range, an optional invoice range, a salesperson
' or team choice, and a set of topup-type checkboxes. It then reads the joined header, detail and
' branch rows for the current branch (Strgbra). It replaces raw codes with names from the
' in-memory tables DtSales, DtBra, DtSup and DtCus, applies the team filter, and fills the DTSEV
' table of a DSLapPenjualan dataset. Finally it binds that dataset to RPTPjSevNALCbDt with
' printed-by, date and invoice parameters, and intPrint decides whether printing and export are
' offered.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmPjSEVPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in one pass: resolve filters, query, convert and filter rows, then set up the report.
    ''' If the query or the row loop throws, a message box is shown but the report is still built
    ''' from the rows already added.
    ''' </summary>
    Private Sub Cabang()
        Dim Top As Decimal
        Dim TopupType1, TopupType2, TopupType7, TopupType3, TopupType4, TopupType6, TopupType8, TopupType5 As String
        Dim TrNo, TypeCust, CdCust, CdSales, FromMSISDN, ToMSISDN, DiscType, TopupType As String
        Dim TrDate, DtTopup As DateTime
        Dim Tagihan, Penerimaan, TopUp, DiscA1, Bayar As Decimal
        Dim NmCab As String
        Dim KdTeam As String
        Dim sqlStr As String = ""

        Dim tmyConn As MySqlConnection = New MySqlConnection

        Me.Cursor = Cursors.WaitCursor

        ' The connection created on the declaration is replaced by the one NorneMex1.F_con returns
        ' for the main database.
        tmyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim Reader As MySqlDataReader
        Dim DtSet As DSLapPenjualan
        DtSet = New DSLapPenjualan

        Dim DteTglA As String
        Dim DteTglB As String
        ' The pickers are sent as yyyy-MM-dd strings, and trdate BETWEEN includes both ends, so a
        ' single-day range with both pickers on the same date still returns rows.
        DteTglA = DTpTglA.Value.ToString("yyyy-MM-dd")
        DteTglB = DTpTglB.Value.ToString("yyyy-MM-dd")

        Dim KdSales As String
        KdSales = ""
        ' In personal mode (RbtnSls1) the chosen name is looked up in DtSales, and in team mode
        ' (RbtnSls2) in DtSalesT. Column 0 is matched against the trimmed combo text and column 1
        ' becomes KdSales. If nothing matches, KdSales stays empty and no salesperson or team
        ' filter applies.
        If CboSales.Text <> "" Then
            If RbtnSls1.Checked = True Then
                For cnt = 0 To DtSales.Rows.Count - 1
                    If CboSales.Text.Trim = DtSales.Rows(cnt).Item(0).ToString.Trim Then
                        KdSales = DtSales.Rows(cnt).Item(1)
                        Exit For
                    End If
                Next
            End If
            If RbtnSls2.Checked = True Then
                For cnt = 0 To DtSalesT.Rows.Count - 1
                    If CboSales.Text.Trim = DtSalesT.Rows(cnt).Item(0).ToString.Trim Then
                        KdSales = DtSalesT.Rows(cnt).Item(1)
                        Exit For
                    End If
                Next
            End If
        End If


        ' Each type variable holds either its own digit or an empty string. All eight always go
        ' into the SQL OR list, so unselected types just contribute an empty literal.
        TopupType1 = ""
        TopupType2 = ""
        TopupType7 = ""
        TopupType3 = ""
        TopupType4 = ""
        TopupType6 = ""
        TopupType8 = ""
        TopupType5 = ""

        If RBTLD.Checked = True Then
            If CBSDC.Checked = True Then
                TopupType1 = "1"
            End If
            If CBSDE.Checked = True Then
                TopupType2 = "2"
            End If
            If CBTLD.Checked = True Then
                TopupType7 = "7"
            End If
            ' Ticking all three boxes or none of them gives the same result: types 1, 2 and 7 are
            ' all included.
            If (CBSDE.Checked = True And CBSDC.Checked = True And CBTLD.Checked = True) Or (CBSDE.Checked = False And CBSDC.Checked = False And CBTLD.Checked = False) Then
                TopupType1 = "1"
                TopupType2 = "2"
                TopupType7 = "7"

            End If


        End If
        If RBSD.Checked = True Then
            If CBRSC.Checked = True Then
                TopupType3 = "3"
            End If
            If CBRSE.Checked = True Then
                TopupType4 = "4"
            End If
            If CBSDC1.Checked = True Then
                TopupType6 = "6"
            End If
            If CBSDE1.Checked = True Then
                TopupType8 = "8"
            End If
            ' As above, all four boxes or none of them selects types 3, 4, 6 and 8 together.
            If (CBRSE.Checked = True And CBRSC.Checked = True And CBSDC1.Checked = True And CBSDE1.Checked = True) Or (CBRSE.Checked = False And CBRSC.Checked = False And CBSDC1.Checked = False And CBSDE1.Checked = False) Then
                TopupType3 = "3"
                TopupType4 = "4"
                TopupType6 = "6"
                TopupType8 = "8"

            End If

        End If
        ' Type 5 depends on RBRS and is added when CBEU is ticked or CBRSE is not.
        If RBRS.Checked = True AndAlso (CBEU.Checked = True Or CBRSE.Checked = False) Then
            TopupType5 = "5"

        End If
        Try
            tmyConn.Open()

            ' The invoice range is used only when both boxes are filled. If either is blank, the
            ' first query runs without any trno bounds.
            If TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                sqlStr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                sqlStr &= "b.`topup_type`,b.`from_MSISDN`,b.`to_MSISDN`,b.`dt_topup`,b.`hour_topup`,b.`disc_type`,b.`Qty` as `TopUp`,b.`disca`,b.`bayar`, "
                sqlStr &= "c.`code`,c.`name`as `NmCab`"
                sqlStr &= "from trhinvfa a, trdinvfb b, master_branch c "
                ' The salesperson filter goes into SQL only in personal mode. Team mode is
                ' filtered later in the row loop, because team membership comes from DtSales
                ' column 2 rather than from a database column here.
                sqlStr &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`= b.`trno` AND a.`branch` = c.`code` AND a.`branch` = @Branch AND (b.`topup_type` = '" & TopupType1 & "' or b.`topup_type` = '" & TopupType2 & "' or b.`topup_type` = '" & TopupType7 & "' or b.`topup_type` = '" & TopupType3 & "' or b.`topup_type` = '" & TopupType4 & "' or b.`topup_type` = '" & TopupType6 & "' or b.`topup_type` = '" & TopupType8 & "' or b.`topup_type` = '" & TopupType5 & "' ) AND (a.`trdate` BETWEEN @TglA AND @TglB)  "

                If KdSales.Trim <> "" And RbtnSls1.Checked = True Then
                    sqlStr = sqlStr + " and a.`cd_sales`=@KdSales"
                End If
                sqlStr = sqlStr + "  order by a.`trno`"
            Else
                sqlStr = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                sqlStr &= "b.`topup_type`,b.`from_MSISDN`,b.`to_MSISDN`,b.`dt_topup`,b.`hour_topup`,b.`disc_type`,b.`Qty` as `TopUp`,b.`disca`,b.`bayar`, "
                sqlStr &= "c.`code`,c.`name`as `NmCab`"
                sqlStr &= "from trhinvfa a, trdinvfb b, master_branch c "
                sqlStr &= " where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`= b.`trno` AND a.`branch` = c.`code` AND a.`branch` = @Branch AND (a.`trno` BETWEEN @InvA AND @InvB) AND (b.`topup_type` = '" & TopupType1 & "' or b.`topup_type` = '" & TopupType2 & "' or b.`topup_type` = '" & TopupType7 & "' or b.`topup_type` = '" & TopupType3 & "' or b.`topup_type` = '" & TopupType4 & "' or b.`topup_type` = '" & TopupType6 & "' or b.`topup_type` = '" & TopupType8 & "' or b.`topup_type` = '" & TopupType5 & "') AND (a.`trdate` BETWEEN @TglA AND @TglB)  "

                If KdSales.Trim <> "" And RbtnSls1.Checked = True Then
                    sqlStr = sqlStr + " and a.`cd_sales`=@KdSales"
                End If
                sqlStr = sqlStr + "  order by a.`trno`"
            End If

            Dim cmd As MySqlCommand = New MySqlCommand(sqlStr, tmyConn)
            cmd.Parameters.AddWithValue("@Branch", Strgbra)
            cmd.Parameters.AddWithValue("@InvA", TBoxInvA.Text)
            cmd.Parameters.AddWithValue("@InvB", TBoxInvB.Text)
            cmd.Parameters.AddWithValue("@TglA", DteTglA)
            cmd.Parameters.AddWithValue("@TglB", DteTglB)
            cmd.Parameters.AddWithValue("@KdSales", KdSales)
            Reader = cmd.ExecuteReader()

            ' Cleared first so that running the report again does not add to rows from the
            ' previous run.
            DtSet.Tables("DTSEV").Clear()

            Dim itemmaster As DataRow

            Do While (Reader.Read())
                ' The transaction number gets the prefix strnmcode plus a dot, so trno "123" is
                ' shown as that prefix followed by ".123".
                TrNo = strnmcode & "." & IIf(IsDBNull(Reader("trno")), "", Reader("trno"))
                ' trdate here and dt_topup below are read without a DBNull check. A null value
                ' throws, which sends control to the Catch and leaves only the rows added so far.
                TrDate = Reader("trdate")

                CdSales = IIf(IsDBNull(Reader("cd_sales")), "", Reader("cd_sales"))
                NmCab = IIf(IsDBNull(Reader("NmCab")), "", Reader("NmCab"))
                TypeCust = IIf(IsDBNull(Reader("type_cust")), "", Reader("type_cust"))
                CdCust = IIf(IsDBNull(Reader("cd_cust")), "", Reader("cd_cust"))
                Tagihan = IIf(IsDBNull(Reader("tagihan")), 0D, Reader("tagihan"))
                Top = IIf(IsDBNull(Reader("hdisca")), 0D, Reader("hdisca"))
                ' The received amount is the header's tagihan plus its disca, so 100000 and 5000
                ' give 105000.
                Penerimaan = Tagihan + Top
                DtTopup = Reader("dt_topup")
                TopupType = IIf(IsDBNull(Reader("topup_type")), "", Reader("topup_type"))
                FromMSISDN = IIf(IsDBNull(Reader("from_MSISDN")), "", Reader("from_MSISDN"))
                ToMSISDN = IIf(IsDBNull(Reader("to_MSISDN")), "", Reader("to_MSISDN"))
                DiscType = IIf(IsDBNull(Reader("disc_type")), "", Reader("disc_type"))
                TopUp = IIf(IsDBNull(Reader("TopUp")), 0D, Reader("TopUp"))
                DiscA1 = IIf(IsDBNull(Reader("disca")), 0D, Reader("disca"))
                Bayar = IIf(IsDBNull(Reader("bayar")), 0D, Reader("bayar"))
                KdTeam = ""

                ' Matches the row's sales code against DtSales column 1. On a match, CdSales
                ' becomes the column 0 name and KdTeam the column 2 team code. If nothing matches,
                ' the raw code stays and KdTeam stays empty.
                For ins = 0 To DtSales.Rows.Count - 1
                    If CdSales = DtSales.Rows(ins).Item(1) Then

                        CdSales = DtSales.Rows(ins).Item(0)
                        KdTeam = DtSales.Rows(ins).Item(2)
                        Exit For
                    End If
                Next
                ' type_cust decides which table translates the customer code: 1 uses DtBra, 2 uses
                ' DtSup and 3 uses DtCus, each mapping column 0 to column 1. Any other type, or a
                ' code that is not found, keeps the raw code.
                Select Case TypeCust.Trim

                    Case "1"
                        For insbra = 0 To DtBra.Rows.Count - 1
                            If CdCust = DtBra.Rows(insbra).Item(0) Then

                                CdCust = DtBra.Rows(insbra).Item(1)
                                Exit For
                            End If
                        Next
                    Case "2"
                        For inssup = 0 To DtSup.Rows.Count - 1
                            If CdCust = DtSup.Rows(inssup).Item(0) Then

                                CdCust = DtSup.Rows(inssup).Item(1)
                                Exit For
                            End If
                        Next
                    Case "3"
                        For inscus = 0 To DtCus.Rows.Count - 1
                            If CdCust = DtCus.Rows(inscus).Item(0) Then

                                CdCust = DtCus.Rows(inscus).Item(1)
                                Exit For
                            End If
                        Next

                End Select

                ' In team mode with a team chosen, a row is kept only if its salesperson's team
                ' equals KdSales. A salesperson not found in DtSales has an empty KdTeam and is
                ' therefore dropped. Every other mode keeps all rows.
                Dim xin As Boolean = False
                If RbtnSls2.Checked = True Then
                    If KdSales <> "" Then

                        If KdTeam = KdSales Then
                            xin = True

                        End If
                    Else

                        xin = True
                    End If
                Else
                    xin = True

                End If
                If xin = True Then
                    ' The column positions 0–16 must follow the column order of the DTSEV table
                    ' that the report reads.
                    itemmaster = DtSet.Tables("DTSEV").NewRow
                    itemmaster(0) = TrNo
                    itemmaster(1) = TrDate
                    itemmaster(2) = TopupType
                    itemmaster(3) = FromMSISDN
                    itemmaster(4) = ToMSISDN
                    itemmaster(5) = DtTopup
                    itemmaster(6) = DiscType
                    itemmaster(7) = TopUp
                    itemmaster(8) = DiscA1
                    itemmaster(9) = Bayar
                    itemmaster(10) = Penerimaan
                    itemmaster(11) = Top
                    itemmaster(12) = Tagihan
                    itemmaster(13) = NmCab
                    itemmaster(14) = CdSales
                    itemmaster(15) = CdCust
                    itemmaster(16) = IIf(IsDBNull(Reader("hour_topup")), "", Reader("hour_topup"))
                    ' The first two and last two characters are joined with a colon, so "0930"
                    ' becomes "09:30" and an empty value becomes ":".
                    itemmaster(16) = Microsoft.VisualBasic.Left(itemmaster(16), 2) & ":" & Microsoft.VisualBasic.Right(itemmaster(16), 2)
                    DtSet.Tables("DTSEV").Rows.Add(itemmaster)
                End If

            Loop

            Reader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)

        End Try

        ' Closed outside the Try, so the connection is released whether or not the query failed.
        tmyConn.Close()
        Dim RptPjSevNALCb As New RPTPjSevNALCbDt
        Dim strPrinted As String

        ' The stamp is user\yyyyMMdd\time. The time has no separators but is zero-padded, so
        ' 9:05:03 gives "090503".
        strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & CStr(Now.Month), 2) & Microsoft.VisualBasic.Right("00" & CStr(Now.Day), 2) & "\" & Microsoft.VisualBasic.Right("00" & CStr(Now.TimeOfDay.Hours), 2) & Microsoft.VisualBasic.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) & Microsoft.VisualBasic.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)
        Dim tglmuliA, tglmuliB As DateTime

        ' Converting through a yyyy-MM-dd string drops the time of day, so the report parameters
        ' carry midnight dates.
        tglmuliA = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
        tglmuliB = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))

        Dim InvA, InvB As String
        InvA = TBoxInvA.Text
        InvB = TBoxInvB.Text

        RptPjSevNALCb.SetDataSource(DtSet)
        RptPjSevNALCb.SetParameterValue("strprinted", strPrinted)
        RptPjSevNALCb.SetParameterValue("tglmulai", tglmuliA)
        ' In team mode with a team chosen, the team label is appended to the end-date parameter,
        ' which turns that value into text such as the date, some spaces, then "Team : " and the
        ' combo text.
        If RbtnSls2.Checked = True And KdSales <> "" Then
            RptPjSevNALCb.SetParameterValue("tglAkhir", tglmuliB & "      Team : " & CboSales.Text)
        Else
            RptPjSevNALCb.SetParameterValue("tglAkhir", tglmuliB)
        End If

        RptPjSevNALCb.SetParameterValue("InvA", InvA)
        RptPjSevNALCb.SetParameterValue("InvB", InvB)

        ' JCode is shared form state and is set to the same prefix that was added to each
        ' transaction number.
        JCode = strnmcode
        RptPjSevNALCb.SetParameterValue("Jcode", JCode)
        CRptV.Visible = True
        ' The previous report source is disposed before it is replaced, unless it is the same
        ' object, so repeated runs do not keep old report documents open.
        If CRptV.ReportSource IsNot RptPjSevNALCb AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = RptPjSevNALCb
        ' Only intPrint = 1 enables both print and export; any other value hides both buttons.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

End Class
