' Shows a preview of stock transactions for the current branch within a chosen date range,
' optionally limited to one transaction type. p_tipe fills the type list from
' master_transaction_tipe using the form code picked by the Rbtn1/Rbtn2 radio buttons. It runs on
' load and again whenever either radio button is clicked. BtnPreview_Click reads the picked type
' code, the same radio choice and both date pickers. It queries transaction headers with their
' detail lines, copies the rows into the DtMasuk table of a DSLapInventory dataset, and binds that
' dataset to a Crystal report in CRptV.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine

Public Class FrmLapPengeluaranPrint
    ''' <summary>
    ''' NorneMex1 builds every connection this form opens from the server, user, password and
    ''' database values held in NorneMexMod.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim EMCorpuser1 As New NorneMexUser
    Dim mycn As New MySqlConnection
    Dim mycommand As MySqlCommand
    ''' <summary>
    ''' Query text written by p_tipe; when neither radio button is checked it keeps its previous
    ''' value.
    ''' </summary>
    Dim MySql As String

    Private Sub FrmLapPengeluaranPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Each time the form is activated, focus returns to the start date.
        Dtp1.Select()
    End Sub

    Private Sub FrmLapPengeluaranPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        ' The same F_frmrights call with the key "lapinventory2" runs on Load and again whenever
        ' the form regains focus.
        Call EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "lapinventory2")
    End Sub

    Private Sub FrmLapPengeluaranPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "lapinventory2")
        Call p_tipe()
    End Sub

    ''' <summary>
    ''' Rebuilds CBoxJenis as "code - name" entries for form code WPB (Rbtn1) or WPS (Rbtn2).
    ''' BtnPreview_Click later splits this text on "-" and keeps the trimmed first piece, so "K01 -
    ''' Retur" yields "K01". A code that itself contains a hyphen would be cut at that hyphen.
    ''' </summary>
    Sub p_tipe()
        Dim mycon As New MySqlConnection
        Dim myread As MySqlDataReader
        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        ' The list is cleared before the connection opens, so it stays empty if the query fails.
        CBoxJenis.Items.Clear()

        Try
            mycon.Open()
            If Rbtn1.Checked = True Then
                MySql = "select `code`, `name` from `master_transaction_tipe` where `form_code`='WPB' order by `code`"
            End If
            If Rbtn2.Checked = True Then
                MySql = "select `code`, `name` from `master_transaction_tipe` where `form_code`='WPS' order by `code`"
            End If
            mycommand = New MySqlCommand(MySql, mycon)
            myread = mycommand.ExecuteReader
            Do While myread.Read
                ' A null code or name becomes an empty string, giving entries such as " - name".
                CBoxJenis.Items.Add(IIf(IsDBNull(myread("code")), "", myread("code")) & " - " _
                & IIf(IsDBNull(myread("name")), "", myread("name")))
            Loop
            myread.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycon.Close()

    End Sub

    ''' <summary>
    ''' Toggles the filter box between collapsed (height 30, "+") and expanded (height 86, "-"). It
    ''' also moves the viewer's top padding between 44 and 100 so the report stays below the box.
    ''' Any height other than 30 counts as expanded, so the click collapses it.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMin.Click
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

    Private Sub Dtp1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dtp1.ValueChanged
        ' Picking a start date resets the end date to the same day, giving a one-day range until
        ' the end date is changed.
        Dtp2.Value = Dtp1.Value
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' Both dates become fixed-width yyyyMMdd digit strings, so string order matches date order
        ' and the time of day is ignored.
        If Dtp1.Value.ToString("yyyyMMdd") > Dtp2.Value.ToString("yyyyMMdd") Then
            ErrProv.SetError(Dtp1, "Salah input, Tgl dari lebih besar dari tgl sampai dengan")
            Dtp1.Focus()
            Exit Sub
        End If

        Dim mycon As New MySqlConnection
        Dim myread As MySqlDataReader
        Dim mycommand4 As MySqlCommand
        Me.Cursor = Cursors.WaitCursor
        Dim strSQL As String = ""
        Dim strtipe As String = ""
        Dim strjen As String = ""

        Dim strprinted As String
        Dim strperiod As String
        Dim strnmtipe As String
        Dim kdt() As String
        Dim Dtmkt As DataRow

        ' An empty combo leaves strtipe empty, which selects the query without a type filter.
        If CBoxJenis.Text <> "" Then
            kdt = CBoxJenis.Text.Split("-")
            strtipe = kdt(0).Trim
        End If
        ' Appended to every select in the union; if neither radio button is checked, no jenis_sin
        ' filter is applied.
        If Rbtn1.Checked = True Then
            strjen = " and a.jenis_sin='1' "
        End If
        If Rbtn2.Checked = True Then
            strjen = " and a.jenis_sin='2' "
        End If

        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim RptInv As New DSLapInventory

        Try
        ' There is no Catch, so a failure still closes the connection and restores the cursor in
        ' Finally. The exception then leaves this method, and no report is built.
        mycon.Open()

        ' Prefix joined to each transaction number for column 5 of the report rows.
        strnmtipe = NorneMexTra1.F_formcode("WKB")
        ' Never reassigned, so column 0 of every row holds an empty string.
        Dim strinvno As String = ""

        If strtipe.Trim = "" Then
            ' The four selects differ only in `type_to` (1 to 4) and the master table that
            ' supplies the destination name: branch, supplier, location and customer. UNION ALL
            ' keeps rows that are identical in every column.
            strSQL = " select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.`ref_cons`, a.`ref_no`,a.fr_msisdn,a.to_msisdn,"
            strSQL = strSQL + " b.`product`,c.`desc` as productnm,b.`qty` from trhsinfa a,trdsinfa b, master_product c, master_branch d where a.`branch`=b.`branch`"
            strSQL = strSQL + " and a.`trno`=b.`trno` and b.product=c.product and a.`type_to`='1' and a.`branch`=d.`branch` and a.`cd_to`=d.`code` " & strjen
            ' The dates are spliced in as yyyyMMdd text, and BETWEEN includes both the start day
            ' and the end day.
            strSQL = strSQL + " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & _
                             " AND " & Dtp2.Value.ToString("yyyyMMdd") & ") "
            strSQL = strSQL + " UNION ALL select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.`ref_cons`, a.`ref_no`,a.fr_msisdn,a.to_msisdn,"
            strSQL = strSQL + " b.`product`,c.`desc` as productnm,b.`qty` from trhsinfa a,trdsinfa b, master_product c, master_supplier d where a.`branch`=b.`branch`"
            strSQL = strSQL + " and a.`trno`=b.`trno` and b.product=c.product and a.`type_to`='2' and a.`branch`=d.`branch` and a.`cd_to`=d.`code` " & strjen
            strSQL = strSQL + " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & _
                           " AND " & Dtp2.Value.ToString("yyyyMMdd") & ")"
            strSQL = strSQL + " UNION ALL select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.`ref_cons`, a.`ref_no`,a.fr_msisdn,a.to_msisdn,"
            strSQL = strSQL + " b.`product`,c.`desc` as productnm,b.`qty` from trhsinfa a,trdsinfa b, master_product c, master_location d where a.`branch`=b.`branch`"
            strSQL = strSQL + " and a.`trno`=b.`trno` and b.product=c.product and a.`type_to`='3' and a.`branch`=d.`branch` and a.`cd_to`=d.`code` " & strjen
            strSQL = strSQL + " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & _
                         " AND " & Dtp2.Value.ToString("yyyyMMdd") & ")"
            strSQL = strSQL + " UNION ALL select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.`ref_cons`, a.`ref_no`,a.fr_msisdn,a.to_msisdn,"
            strSQL = strSQL + " b.`product`,c.`desc` as productnm,b.`qty` from trhsinfa a,trdsinfa b, master_product c, master_customer d where a.`branch`=b.`branch`"
            strSQL = strSQL + " and a.`trno`=b.`trno` and b.product=c.product and a.`type_to`='4' and a.`branch`=d.`branch` and a.`cd_to`=d.`code` " & strjen
            ' An ORDER BY after the last select of a MySQL UNION sorts the combined result, not
            ' only the customer rows.
            strSQL = strSQL + " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & _
                     " AND " & Dtp2.Value.ToString("yyyyMMdd") & ") ORDER BY `trno`,`trdate`"
        Else
            ' The same four-way UNION ALL as above, with each select also restricted to
            ' a.`type`=@tipe.
            strSQL = " select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.`ref_cons`, a.`ref_no`,a.fr_msisdn,a.to_msisdn,"
            strSQL = strSQL + " b.`product`,c.`desc` as productnm,b.`qty` from trhsinfa a,trdsinfa b, master_product c, master_branch d where a.`branch`=b.`branch`"
            strSQL = strSQL + " and a.`trno`=b.`trno` and b.product=c.product and a.`type_to`='1' and a.`branch`=d.`branch` and a.`cd_to`=d.`code` " & strjen
            strSQL = strSQL + " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & _
                                " AND " & Dtp2.Value.ToString("yyyyMMdd") & ")  AND a.`type`=@tipe"
            strSQL = strSQL + " UNION ALL select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.`ref_cons`, a.`ref_no`,a.fr_msisdn,a.to_msisdn,"
            strSQL = strSQL + " b.`product`,c.`desc` as productnm,b.`qty` from trhsinfa a,trdsinfa b, master_product c, master_supplier d where a.`branch`=b.`branch`"
            strSQL = strSQL + " and a.`trno`=b.`trno` and b.product=c.product and a.`type_to`='2' and a.`branch`=d.`branch` and a.`cd_to`=d.`code` " & strjen
            strSQL = strSQL + " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & _
                                " AND " & Dtp2.Value.ToString("yyyyMMdd") & ")  AND a.`type`=@tipe"
            strSQL = strSQL + " UNION ALL select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.`ref_cons`, a.`ref_no`,a.fr_msisdn,a.to_msisdn,"
            strSQL = strSQL + " b.`product`,c.`desc` as productnm,b.`qty` from trhsinfa a,trdsinfa b, master_product c, master_location d where a.`branch`=b.`branch`"
            strSQL = strSQL + " and a.`trno`=b.`trno` and b.product=c.product and a.`type_to`='3' and a.`branch`=d.`branch` and a.`cd_to`=d.`code` " & strjen
            strSQL = strSQL + " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & _
                                " AND " & Dtp2.Value.ToString("yyyyMMdd") & ")  AND a.`type`=@tipe"
            strSQL = strSQL + " UNION ALL select a.`trno`,a.`trdate`,a.`type`,d.`name` as nmsup,a.`ref_cons`, a.`ref_no`,a.fr_msisdn,a.to_msisdn,"
            strSQL = strSQL + " b.`product`,c.`desc` as productnm,b.`qty` from trhsinfa a,trdsinfa b, master_product c, master_customer d where a.`branch`=b.`branch`"
            strSQL = strSQL + " and a.`trno`=b.`trno` and b.product=c.product and a.`type_to`='4' and a.`branch`=d.`branch` and a.`cd_to`=d.`code` " & strjen
            strSQL = strSQL + " and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & _
                                " AND " & Dtp2.Value.ToString("yyyyMMdd") & ")   AND a.`type`=@tipe ORDER BY `trno`,`trdate`"
        End If

        mycommand4 = New MySqlCommand(strSQL, mycon)
        mycommand4.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
        ' Both parameters are always added; in the unfiltered query @tipe appears nowhere in the
        ' SQL.
        mycommand4.Parameters.AddWithValue("@tipe", strtipe)
        myread = mycommand4.ExecuteReader

        RptInv.Tables("DtMasuk").Clear()

        ' Report columns 0 and 4 to 8, 10 and 12 to 16 are filled; all other columns are left
        ' unset. Nulls become empty strings, except qty, which becomes 0.
        Do While myread.Read
            Dtmkt = RptInv.Tables("DtMasuk").NewRow()
            Dtmkt(0) = strinvno
            Dtmkt(4) = IIf(IsDBNull(myread("trno")), "", myread("trno"))
            ' The prefix and transaction number are joined with a dot, so prefix "P" and trno
            ' "0001" give "P.0001".
            Dtmkt(5) = strnmtipe & "." & Dtmkt(4)
            ' trdate is copied without a null check, unlike the other fields.
            Dtmkt(6) = myread("trdate")
            Dtmkt(7) = IIf(IsDBNull(myread("type")), "", myread("type"))
            ' When both ref_cons and ref_no are null, the column holds just ".".
            Dtmkt(8) = IIf(IsDBNull(myread("ref_cons")), "", myread("ref_cons")) & "." _
                & IIf(IsDBNull(myread("ref_no")), "", myread("ref_no"))
            Dtmkt(10) = IIf(IsDBNull(myread("nmsup")), "", myread("nmsup"))
            Dtmkt(12) = IIf(IsDBNull(myread("product")), "", myread("product"))
            Dtmkt(13) = IIf(IsDBNull(myread("productnm")), "", myread("productnm"))
            Dtmkt(14) = IIf(IsDBNull(myread("qty")), 0, myread("qty"))
            Dtmkt(15) = IIf(IsDBNull(myread("fr_msisdn")), "", myread("fr_msisdn"))
            Dtmkt(16) = IIf(IsDBNull(myread("to_msisdn")), "", myread("to_msisdn"))
            RptInv.Tables("DtMasuk").Rows.Add(Dtmkt)
        Loop
        myread.Close()
        Finally
        mycon.Close()
        Me.Cursor = Cursors.Default
        End Try

        ' This point is reached only when the query and fill succeeded, because a failure leaves
        ' the method through the Finally above.
        Dim RptFrmWIB As New RptLapFrmPengeluaranPrint

        ' The month, day, hour, minute and second are padded to two digits. At 09:05:03 the
        ' time part reads "090503".
        strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' Period caption built from both pickers in dd-MMM-yyyy form, joined by "s/d".
        strperiod = Dtp1.Value.ToString("dd-MMM-yyyy") & "  s/d  " & Dtp2.Value.ToString("dd-MMM-yyyy")

        RptFrmWIB.SetDataSource(RptInv)
        RptFrmWIB.SetParameterValue("strprinted", strprinted)
        RptFrmWIB.SetParameterValue("strperiod", strperiod)

        CRptV.Visible = True

        ' The previous report object is disposed before being replaced, so repeated previews do
        ' not pile up open reports. The check skips disposal when the source is already this same
        ' object.
        If CRptV.ReportSource IsNot RptFrmWIB AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = RptFrmWIB
        ' Printing and exporting are offered only when intPrint is 1; any other value hides both
        ' buttons.
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Rbtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbtn1.Click
        ' Switching the radio button reloads the type list for the other form code.
        Call p_tipe()
    End Sub

    Private Sub Rbtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbtn2.Click
        Call p_tipe()
    End Sub
End Class
