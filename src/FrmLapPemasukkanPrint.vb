' Builds and shows a transaction detail report for one branch over a date range. Load and the two
' radio buttons call p_tipe, which fills the type combo with "code - name" entries from
' master_transaction_tipe, filtered by form_code WPB or WPS. BtnPreview reads the code back from
' the combo text and takes a jenis_srn filter from the same radios. It runs a four-part UNION
' query and copies each row into the DtMasuk table of a new DSLapInventory. It then binds that
' dataset to an RptLapFrmPemasukanPrint shown in CRptV. Each handler opens and closes its own
' connection obtained from F_con.
Imports MySql.Data.MySqlClient

Public Class FrmLapPemasukkanPrint
    Private NorneMex1 As New NorneMex
    Private NorneMexTra1 As New ObteNiaTra
    Private EMCorpuser1 As New NorneMexUser


    Private mycn As New MySqlConnection
    Private mycommand As MySqlCommand
    Private MySql As String

    Private Sub FrmLapPemasukkanPrint_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated fires each time the form becomes active, so focus returns to the start date
        ' picker every time.
        Dtp1.Select()
    End Sub

    Private Sub FrmLapPemasukkanPrint_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        ' F_frmrights runs again with the same group and "lapinventory1" key whenever the form
        ' regains focus, not only on Load.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "lapinventory1")
    End Sub

    Private Sub FrmLapPemasukkanPrint_Load(sender As Object, e As EventArgs) Handles Me.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "lapinventory1")
        p_tipe()
    End Sub

    ''' <summary>
    ''' Leaves MySql unchanged if neither radio is checked, so the query text from the previous call
    ''' is reused.
    ''' </summary>
    Sub p_tipe()
        Dim MycnT As New MySqlConnection

        MycnT = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        ' The list is cleared before the query, so a failed query leaves it empty instead of
        ' mixing old and new entries.
        CBoxJenis.Items.Clear()

        Try
            MycnT.Open()

            If Rbtn1.Checked = True Then
                MySql = "select `code`, `name` from `master_transaction_tipe` where `form_code`='WPB' order by `code`"
            End If
            If Rbtn2.Checked = True Then
                MySql = "select `code`, `name` from `master_transaction_tipe` where `form_code`='WPS' order by `code`"
            End If

            mycommand = New MySqlCommand(MySql, MycnT)

            Dim mydata As MySqlDataReader

            mydata = mycommand.ExecuteReader
            Do While mydata.Read
                ' The "code - name" text is what BtnPreview splits on the hyphen to get the code
                ' back. A NULL code or name becomes an empty string on its side of " - ".
                CBoxJenis.Items.Add(IIf(IsDBNull(mydata.Item("code")), "", mydata.Item("code")) & " - " & IIf(IsDBNull(mydata.Item("name")), "", mydata.Item("name")))
            Loop

            mydata.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " + myerror.Message)
        End Try

        ' Runs after the Catch, because the Catch swallows the error, so the connection is closed
        ' even when the query fails.
        MycnT.Close()
    End Sub

    Private Sub Lblmin_Click(sender As Object, e As EventArgs) Handles LblMin.Click
        ' Any height other than 30 counts as expanded, so the click collapses the panel. The
        ' viewer's top padding (100 or 44) moves with the panel height so the report is not hidden
        ' under it.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 86
            LblMin.Text = "-"
            CRptV.DockPadding.Top = 100
        Else
            LblMin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If

    End Sub

    Private Sub Dtp1_ValueChanged(sender As Object, e As EventArgs) Handles Dtp1.ValueChanged
        ' Choosing a start date resets the end date to the same day, giving a one-day range until
        ' the end date is changed.
        Dtp2.Value = Dtp1.Value
    End Sub

    Private Sub Btnexit_Click(sender As Object, e As EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click
        ' yyyyMMdd strings have fixed-width digits in year, month, day order, so string comparison
        ' gives chronological order and ignores the time of day.
        If Dtp1.Value.ToString("yyyyMMdd") > Dtp2.Value.ToString("yyyyMMdd") Then
            ErrProv.SetError(Dtp1, "Salah input, Tgl dari lebih besar dari tgl sampai dengan")
            Dtp1.Focus()
            Exit Sub
        End If

        Dim MycnT As New MySqlConnection

        Cursor = Cursors.WaitCursor

        Dim Sqlstr As String = ""
        Dim tipe_barang As String = ""
        Dim tipe_srn As String = ""

        ' Only the text before the first hyphen is kept and trimmed, so "A1 - Beli" gives "A1". An
        ' empty combo leaves tipe_barang empty, and the query without a type filter is chosen.
        If CBoxJenis.Text <> "" Then
            Dim parts As String() = CBoxJenis.Text.Split(New Char() {"-"c})
            tipe_barang = parts(0).Trim
        End If

        ' With neither radio checked, tipe_srn stays empty and no jenis_srn filter is added.
        If Rbtn1.Checked = True Then
            tipe_srn = " and a.jenis_srn='1' "
        End If

        If Rbtn2.Checked = True Then
            tipe_srn = " and a.jenis_srn='2' "
        End If

        MycnT = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Dim DSR As New DSLapInventory

        Try
            MycnT.Open()

            Dim Ntrform As String
            Dim DRow As DataRow
            Dim vFakturNo As String

            ' Fetched once per preview with "WPB" and prefixed to every trno in column 5.
            Ntrform = NorneMexTra1.F_formcode("WPB")

            ' Stays empty, so column 0 of every row holds an empty string.
            vFakturNo = ""

            ' There are four selects, one per type_from value 1 to 4. Each joins d to a different
            ' master table (branch, supplier, location, customer) on the same branch and cd_from,
            ' and all four feed the nmsup column. BETWEEN includes both end dates. UNION ALL
            ' keeps rows that are identical in every column.
            If tipe_barang.Trim = "" Then
                Sqlstr = " select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.msisdn,a.`ref_cons`, a.`ref_no`,a.`sjno`,a.`po_no`,"
                Sqlstr = Sqlstr & " b.`product`,c.`desc` as productnm,b.`qty` from trhsrnfa a,trdsrnfa b, master_product c, master_branch d where a.`branch`=b.`branch`"
                Sqlstr = Sqlstr & " and a.`trno`=b.`trno` and b.product=c.product and a.`type_from`='1' and a.`branch`=d.`branch` and a.`cd_from`=d.`code` " & tipe_srn & " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & " AND " & Dtp2.Value.ToString("yyyyMMdd") & ")"

                Sqlstr = Sqlstr & " UNION ALL select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.msisdn,a.`ref_cons`, a.`ref_no`,a.`sjno`,a.`po_no`,"
                Sqlstr = Sqlstr & " b.`product`,c.`desc` as productnm,b.`qty` from trhsrnfa a,trdsrnfa b, master_product c, master_supplier d where a.`branch`=b.`branch`"
                Sqlstr = Sqlstr & " and a.`trno`=b.`trno` and b.product=c.product and a.`type_from`='2' and a.`branch`=d.`branch` and a.`cd_from`=d.`code` " & tipe_srn & " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & " AND " & Dtp2.Value.ToString("yyyyMMdd") & ")"

                Sqlstr = Sqlstr & " UNION ALL select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.msisdn,a.`ref_cons`, a.`ref_no`,a.`sjno`,a.`po_no`,"
                Sqlstr = Sqlstr & " b.`product`,c.`desc` as productnm,b.`qty` from trhsrnfa a,trdsrnfa b, master_product c, master_location d where a.`branch`=b.`branch`"
                Sqlstr = Sqlstr & " and a.`trno`=b.`trno` and b.product=c.product and a.`type_from`='3' and a.`branch`=d.`branch` and a.`cd_from`=d.`code` " & tipe_srn & " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & " AND " & Dtp2.Value.ToString("yyyyMMdd") & ") "

                Sqlstr = Sqlstr & " UNION ALL select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.msisdn,a.`ref_cons`, a.`ref_no`,a.`sjno`,a.`po_no`,"
                Sqlstr = Sqlstr & " b.`product`,c.`desc` as productnm,b.`qty` from trhsrnfa a,trdsrnfa b, master_product c, master_customer d where a.`branch`=b.`branch`"
                Sqlstr = Sqlstr & " and a.`trno`=b.`trno` and b.product=c.product and a.`type_from`='4' and a.`branch`=d.`branch` and a.`cd_from`=d.`code` " & tipe_srn & " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & " AND " & Dtp2.Value.ToString("yyyyMMdd") & ")  ORDER BY `trno`,`trdate`"
            Else
                ' Same four selects as above, each with an extra a.type=@tipe condition. ORDER BY
                ' comes after the last select, so it sorts the whole union.
                Sqlstr = " select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.msisdn,a.`ref_cons`, a.`ref_no`,a.`sjno`,a.`po_no`,"
                Sqlstr = Sqlstr & " b.`product`,c.`desc` as productnm,b.`qty` from trhsrnfa a,trdsrnfa b, master_product c, master_branch d where a.`branch`=b.`branch`"
                Sqlstr = Sqlstr & " and a.`trno`=b.`trno` and b.product=c.product and a.`type_from`='1' and a.`branch`=d.`branch` and a.`cd_from`=d.`code` " & tipe_srn & " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & " AND " & Dtp2.Value.ToString("yyyyMMdd") & ")  AND a.`type`=@tipe"

                Sqlstr = Sqlstr & " UNION ALL select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.msisdn,a.`ref_cons`, a.`ref_no`,a.`sjno`,a.`po_no`,"
                Sqlstr = Sqlstr & " b.`product`,c.`desc` as productnm,b.`qty` from trhsrnfa a,trdsrnfa b, master_product c, master_supplier d where a.`branch`=b.`branch`"
                Sqlstr = Sqlstr & " and a.`trno`=b.`trno` and b.product=c.product and a.`type_from`='2' and a.`branch`=d.`branch` and a.`cd_from`=d.`code` " & tipe_srn & " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & " AND " & Dtp2.Value.ToString("yyyyMMdd") & ")  AND a.`type`=@tipe"

                Sqlstr = Sqlstr & " UNION ALL select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.msisdn,a.`ref_cons`, a.`ref_no`,a.`sjno`,a.`po_no`,"
                Sqlstr = Sqlstr & " b.`product`,c.`desc` as productnm,b.`qty` from trhsrnfa a,trdsrnfa b, master_product c, master_location d where a.`branch`=b.`branch`"
                Sqlstr = Sqlstr & " and a.`trno`=b.`trno` and b.product=c.product and a.`type_from`='3' and a.`branch`=d.`branch` and a.`cd_from`=d.`code` " & tipe_srn & " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & " AND " & Dtp2.Value.ToString("yyyyMMdd") & ") AND a.`type`=@tipe"

                Sqlstr = Sqlstr & " UNION ALL select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.msisdn,a.`ref_cons`, a.`ref_no`,a.`sjno`,a.`po_no`,"
                Sqlstr = Sqlstr & " b.`product`,c.`desc` as productnm,b.`qty` from trhsrnfa a,trdsrnfa b, master_product c, master_customer d where a.`branch`=b.`branch`"
                Sqlstr = Sqlstr & " and a.`trno`=b.`trno` and b.product=c.product and a.`type_from`='4' and a.`branch`=d.`branch` and a.`cd_from`=d.`code` " & tipe_srn & " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & " AND " & Dtp2.Value.ToString("yyyyMMdd") & ")  AND a.`type`=@tipe ORDER BY `trno`,`trdate`"

            End If

            Dim mycommand As New MySqlCommand(Sqlstr, MycnT)
            ' Both parameters are always added. In the branch without a type filter the SQL never
            ' references @tipe.
            mycommand.Parameters.AddWithValue("@branch", strgbra)
            mycommand.Parameters.AddWithValue("@tipe", tipe_barang)
            Dim mydata As MySqlDataReader = mycommand.ExecuteReader

            DSR.Tables("DtMasuk").Clear()

            Do While mydata.Read
                ' Columns are filled by position, so the indexes must match the DtMasuk column
                ' layout. Columns 1 to 3 are never assigned.
                DRow = DSR.Tables("DtMasuk").NewRow
                DRow(0) = vFakturNo
                DRow(4) = IIf(IsDBNull(mydata.Item("trno")), "", mydata.Item("trno"))
                ' Uses the value already stored in column 4, so a NULL trno gives "prefix." with
                ' nothing after the dot.
                DRow(5) = Ntrform & "." & DRow(4)
                ' trdate is copied as read, with no DBNull check.
                DRow(6) = mydata.Item("trdate")
                DRow(7) = IIf(IsDBNull(mydata.Item("type")), "", mydata.Item("type"))
                ' ref_cons and ref_no are joined with a dot. If both are NULL the result is ".".
                DRow(8) = IIf(IsDBNull(mydata.Item("ref_cons")), "", mydata.Item("ref_cons")) & "." & IIf(IsDBNull(mydata.Item("ref_no")), "", mydata.Item("ref_no"))
                DRow(9) = IIf(IsDBNull(mydata.Item("sjno")), "", mydata.Item("sjno"))
                DRow(10) = IIf(IsDBNull(mydata.Item("nmsup")), "", mydata.Item("nmsup"))
                DRow(11) = IIf(IsDBNull(mydata.Item("po_no")), "", mydata.Item("po_no"))
                DRow(12) = IIf(IsDBNull(mydata.Item("product")), "", mydata.Item("product"))
                DRow(13) = IIf(IsDBNull(mydata.Item("productnm")), "", mydata.Item("productnm"))
                ' Uses short-circuit If with GetDecimal, so only the branch that applies is
                ' evaluated and a NULL qty becomes 0. The IIf calls elsewhere evaluate both
                ' branches.
                DRow(14) = If(IsDBNull(mydata.Item("qty")), 0D, mydata.GetDecimal("qty"))
                DRow(15) = IIf(IsDBNull(mydata.Item("msisdn")), "", mydata.Item("msisdn"))
                DSR.Tables("DtMasuk").Rows.Add(DRow)
            Loop
            mydata.Close()

        Catch myerror As Exception
            ' After an error the code continues, and the report is built from whatever rows were
            ' added before the failure.
            MessageBox.Show("Error code " & myerror.Message)
        End Try

        MycnT.Close()


        ' A fresh report object is created on every preview and is bound to the dataset filled
        ' above.
        Dim rptdoc As New RptLapFrmPemasukanPrint

        Dim vPrinted As String
        ' The date is zero-padded as yyyyMMdd, and hours, minutes and seconds are padded too.
        ' For example, 09:05:07 gives "090507".
        vPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

        Dim vPeriod As String
        ' MMM gives the month abbreviation of the current culture, and the two dates are joined by
        ' "  s/d  ".
        vPeriod = Dtp1.Value.ToString("dd-MMM-yyyy") & "  s/d  " & Dtp2.Value.ToString("dd-MMM-yyyy")

        rptdoc.SetDataSource(DSR)
        rptdoc.SetParameterValue("strprinted", vPrinted)
        rptdoc.SetParameterValue("strperiod", vPeriod)

        CRptV.Visible = True

        ' Disposes the previously shown report before replacing it. On the first preview
        ' ReportSource is Nothing, the TypeOf test fails and nothing is disposed.
        If CRptV.ReportSource IsNot rptdoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptdoc

        ' Only intPrint = 1 shows the print and export buttons. Any other value hides both.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If

        ' The early Exit Sub at the date check happens before the wait cursor is set, so only this
        ' path needs to restore it.
        Cursor = Cursors.Default
    End Sub

    Private Sub Rbtn1_Click(sender As Object, e As EventArgs) Handles Rbtn1.Click
        ' Reloads the type list for the group matching the clicked radio: WPB for Rbtn1, WPS for
        ' Rbtn2.
        p_tipe()
    End Sub

    Private Sub Rbtn2_Click(sender As Object, e As EventArgs) Handles Rbtn2.Click
        p_tipe()
    End Sub
End Class
