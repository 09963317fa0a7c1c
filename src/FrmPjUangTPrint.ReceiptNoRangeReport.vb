' Builds and shows a receipt report for one branch, limited by a date range and a range of
' transaction numbers. cetaknoinvonly opens a MySQL connection and runs one query that is a UNION
' of three SELECTs. It copies each returned row into the DTUangTerima table of a new DSKas, binds
' that dataset to an RPTUangTerima report with printing parameters, and puts the report in the
' CRptV viewer. The two change handlers copy each start field into its end field, so the start
' value must be set before the end value.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmPjUangTPrint
    Inherits System.Windows.Forms.Form

    Private Sub cetaknoinvonly()
        Dim cn As New MySqlConnection
        Dim strget, strget1, tgl1, tgl2, strbra, strinv1, strinv2, ketview, strket As String
        Dim CR As ReportDocument

        Dim a, b As Integer
        Dim dtmulai, dtakhir As DateTime


        Dim strprinted As String
        Dim DSUang As DSKas
        Dim hari, tgl, bln, thn As String

        Dim tering As Decimal

        strget = ""
        strget1 = ""
        strket = ""

        Me.Cursor = Cursors.WaitCursor
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        DSUang = New DSKas
        tgl1 = DTpTglA.Value.ToString("yyyy-MM-dd")
        tgl2 = DTpTglB.Value.ToString("yyyy-MM-dd")

        ' Takes the first row whose column 0 equals the combo text. With no match, strTeam keeps
        ' its earlier value.
        For a = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(a).Item(0) Then
                strTeam = DtTeam.Rows(a).Item(2)
                Exit For
            End If
        Next
        ' Same lookup for sales, keeping column 1 of the first matching row in strSls.
        For b = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows(b).Item(0) Then
                strSls = DtSales.Rows(b).Item(1)
                Exit For
            End If
        Next


        Try
            cn.Open()

            ' The three SELECTs differ only in the table joined as c: customers, then branches,
            ' then suppliers. A cd_cust code found in any of them gets a name in Pelanggan. UNION
            ' without ALL merges rows that come out identical across the parts.
            strget = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`,"
            strget += "b.`trno`, b.`ref_no`, b.`tagihan`,"
            strget += "c.`name` as `Pelanggan`,"
            strget += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
            strget += "from trharfa a, trhinvfa b, master_customer c, master_sales d"
            strget += " where a.`branch` = @branch AND  a.cd_cust = c.code AND a.inv_no = b.trno AND "
            strget += " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.`cd_sales` = d.`code` AND"
            strget += " (a.`trno` BETWEEN @invA AND @invB) UNION "

            strget += "select a.`date_edit`, a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`,"
            strget += "b.`trno`, b.`ref_no`, b.`tagihan`,"
            strget += "c.`name` as `Pelanggan`,"
            strget += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
            strget += "from trharfa a, trhinvfa b, master_branch c, master_sales d"
            strget += " where a.`branch` = @branch AND  a.cd_cust = c.code AND a.inv_no = b.trno AND "
            strget += " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.`cd_sales` = d.`code` AND"
            strget += " (a.`trno` BETWEEN @invA AND @invB) UNION "

            strget += "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`,"
            strget += "b.`trno`, b.`ref_no`, b.`tagihan`,"
            strget += "c.`name` as `Pelanggan`,"
            strget += "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`"
            strget += "from trharfa a, trhinvfa b, master_Supplier c, master_sales d"
            strget += " where a.`branch` = @branch AND  a.cd_cust = c.code AND a.inv_no = b.trno AND "
            strget += " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.`cd_sales` = d.`code` AND"
            strget += " (a.`trno` BETWEEN @invA AND @invB)"


            Dim cmdpribadi As New MySqlCommand(strget, cn)
            ' The branch comes from strgbra, and both range bounds come straight from the text
            ' boxes. Dates and bounds are compared with BETWEEN, which includes both ends.
            cmdpribadi.Parameters.AddWithValue("@branch", strgbra)
            cmdpribadi.Parameters.AddWithValue("@tgl1", tgl1)
            cmdpribadi.Parameters.AddWithValue("@tgl2", tgl2)
            cmdpribadi.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            cmdpribadi.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            Dim drpribadi As MySqlDataReader = cmdpribadi.ExecuteReader()
            Dim strrefs, strQPeriodeServs As String
            Dim dtdue, dttrans As Date
            Dim strcust As String
            Dim strview1, strview2, strcody, strdisc As String
            Dim strptgih, strpnrm As Decimal
            Dim rowss As DataRow
            Dim doubb1 As Decimal
            DSUang.Tables("DTUangTerima").Clear()
            Do While drpribadi.Read()
                ' A NULL text field becomes empty after its prefix, so a NULL trno yields
                ' strnmcode followed by a lone dot.
                strrefs = strnmcode & "." & IIf(IsDBNull(drpribadi.Item("trno")) = True, "", drpribadi.Item("trno"))
                ' trdate and dt_due_pay have no DBNull check. A NULL in either ends the loop
                ' through the Catch, and no report is shown.
                dttrans = drpribadi.Item("trdate")
                dtdue = drpribadi.Item("dt_due_pay")

                strcust = IIf(IsDBNull(drpribadi.Item("Pelanggan")) = True, "", drpribadi.Item("Pelanggan"))

                strview1 = strnmcodeINV & "." & IIf(IsDBNull(drpribadi.Item("Inv_No")) = True, "", drpribadi.Item("Inv_No"))
                strview2 = strnmcodeAAF & "." & IIf(IsDBNull(drpribadi.Item("ref_no")) = True, "", drpribadi.Item("ref_no"))

                ' NULL amounts become 0 instead of failing the Decimal assignment.
                strptgih = IIf(IsDBNull(drpribadi.Item("tagihan")) = True, 0D, drpribadi.Item("tagihan"))
                strpnrm = IIf(IsDBNull(drpribadi.Item("Penerimaan")) = True, 0D, drpribadi.Item("Penerimaan"))

                ' Cells are set by position, so this order must match the column order of
                ' DTUangTerima. Cells 8 and 9 are always blank.
                rowss = DSUang.Tables("DTUangTerima").NewRow()
                rowss(0) = strrefs
                rowss(1) = dttrans
                rowss(2) = strview1
                rowss(3) = strview2
                rowss(4) = strcust
                rowss(5) = strptgih
                rowss(6) = strpnrm
                rowss(7) = dtdue
                rowss(8) = ""
                rowss(9) = ""
                DSUang.Tables("DTUangTerima").Rows.Add(rowss)
            Loop

            drpribadi.Close()
        Catch ex As Exception
            ' After an error the message is shown and no report is rendered.
            MessageBox.Show("Error code " & ex.Message)
            ' The Catch closes the connection and restores the cursor itself, because Exit Sub
            ' skips the code after the Try.
            cn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        cn.Close()


        CR = New RPTUangTerima
        ' Time parts are zero padded. For example, 9:05:07 prints as 090507.
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)


        ' Formatting the date and parsing it back drops the time of day, so the report gets
        ' midnight of each picked date.
        dtmulai = CDate(DTpTglA.Value.ToString("yyyy-MM-dd"))
        dtakhir = CDate(DTpTglB.Value.ToString("yyyy-MM-dd"))

        strinv1 = TBoxInvA.Text
        strinv2 = TBoxInvB.Text

        CR.SetDataSource(DSUang)

        CR.SetParameterValue("strprinted", strprinted)
        CR.SetParameterValue("tglmulai", dtmulai)
        CR.SetParameterValue("tglAkhir", dtakhir)
        CR.SetParameterValue("InvA", strinv1)
        CR.SetParameterValue("InvB", strinv2)

        ' JCode receives the same strnmcode prefix used for cell 0.
        JCode = strnmcode
        CR.SetParameterValue("Jcode", JCode)

        CRptV.Visible = True
        ' The old viewer source is disposed before the swap, unless it is this same object, so
        ' replaced report documents are released.
        If CRptV.ReportSource IsNot CR AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = CR
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Changing the start date resets the end date to match, giving a one-day range until the end
    ''' is changed.
    ''' </summary>
    Private Sub DTpTglA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTpTglA.ValueChanged
        DTpTglB.Value = DTpTglA.Value
    End Sub

    ''' <summary>
    ''' Likewise, typing a start number copies it into the end box.
    ''' </summary>
    Private Sub TBoxInvA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxInvA.TextChanged
        TBoxInvB.Text = TBoxInvA.Text
    End Sub

End Class
