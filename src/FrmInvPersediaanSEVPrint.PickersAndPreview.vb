' Loads pick lists for a chosen branch, collapses the filter panel, and builds the SEV stock
' report preview. Selecting a branch refills the shared tables DtPeriod, DtSde, DtCust, dtbra1,
' dtsup and dtsls from MySQL. Selecting a period copies its date range into DTPTgl1 and DTPTgl2.
' Preview resolves the branch code, clears DtPersediaanSev in DSLapInventory1, and calls P_TLDsev
' or P_SDesev depending on the radio button. It then binds the dataset to a new
' RptInvPersediaanSev with a printed-by stamp.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmInvPersediaanSEVPrint
    Inherits System.Windows.Forms.Form

    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        'check otomatis master periode
        Dim StrBranch As String = ""
        ' The combo shows the branch value found in column 0 of DtBra, and column 1 holds the code
        ' used in queries. If nothing matches, StrBranch stays empty and every query below filters
        ' on that empty value.
        For Each BraRow As DataRow In DtBra.Rows
            If CboBra.Text.Trim = BraRow.Item(0).ToString.Trim Then
                StrBranch = BraRow.Item(1)
                Exit For
            End If
        Next

        Dim connMySQL As New MySqlConnection
        connMySQL = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            connMySQL.Open()
            Dim thn As Integer
            Dim thn1 As Integer
            thn = Now.Year
            thn1 = thn - 1
            ' The years are written into the SQL as integers, while the branch is a parameter. Run
            ' in 2024, this loads the 2023 and 2024 periods in chronological order.
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and (year=" & thn & " or year=" & thn1 & ") order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, connMySQL)
            myCommand.Parameters.AddWithValue("@branch", StrBranch)
            Dim DR As MySqlDataReader = myCommand.ExecuteReader
            Dim bln As Integer
            Dim thn2 As Integer
            ' Clearing first means reselecting a branch replaces the rows rather than appending to
            ' them.
            DtPeriod.Rows.Clear() 'data2 agar tdk double
            Do While DR.Read
                bln = IIf(IsDBNull(DR.GetInt16("month")), 0, DR.GetInt16("month"))
                thn2 = IIf(IsDBNull(DR.GetInt16("year")), 0, DR.GetInt16("year"))

                Dim DRow As DataRow = DtPeriod.NewRow
                ' Each month name sits in a 9-character slot, so month 3 starts at 9*2+1 = 19 and
                ' yields "Maret    ", giving "2024  Maret    ". The month must be 1 to 12, because
                ' a start below 1 makes Mid throw, which the Catch below reports.
                DRow(0) = CStr(thn2) + "  " + Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", 9 * (bln - 1) + 1, 9)
                DRow(1) = DR.GetDateTime("date_from")
                DRow(2) = DR.GetDateTime("date_to")
                ' Column 3 keeps the numeric month next to the display text.
                DRow(3) = bln
                DtPeriod.Rows.Add(DRow)
            Loop
            DR.Close()

            Dim BCode As String
            Dim BName As String
            ' DtSde stores name in column 0 and msisdn in column 1, the reverse of the tables
            ' below. BtnPreview_Click relies on this order when it reads the cells.
            DtSde.Rows.Clear()
            mySQL = "select `name`, `msisdn` from `master_sev_sd` where `jenis`='1' and `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, connMySQL)
            myCommand.Parameters.AddWithValue("@branch", StrBranch)
            DR = myCommand.ExecuteReader
            Do While DR.Read
                BCode = IIf(IsDBNull(DR.Item("msisdn")), "", DR.Item("msisdn"))
                BName = IIf(IsDBNull(DR.Item("name")), "", DR.Item("name"))
                Dim DRow As DataRow = DtSde.NewRow
                DRow(0) = BName
                DRow(1) = BCode
                DtSde.Rows.Add(DRow)
            Loop
            DR.Close()

            ' The customer, branch, supplier and sales tables all store code in column 0 and name
            ' in column 1.
            DtCust.Rows.Clear()
            mySQL = "select `name`, `code` from `master_customer` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, connMySQL)
            myCommand.Parameters.AddWithValue("@branch", StrBranch)
            DR = myCommand.ExecuteReader
            Do While DR.Read
                BCode = IIf(IsDBNull(DR.Item("code")), "", DR.Item("code"))
                BName = IIf(IsDBNull(DR.Item("name")), "", DR.Item("name"))
                Dim DRow As DataRow = DtCust.NewRow
                DRow(0) = BCode
                DRow(1) = BName
                DtCust.Rows.Add(DRow)
            Loop
            DR.Close()

            dtbra1.Rows.Clear()
            mySQL = "select `name`, `code` from `master_branch` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, connMySQL)
            myCommand.Parameters.AddWithValue("@branch", StrBranch)
            DR = myCommand.ExecuteReader
            Do While DR.Read
                BCode = IIf(IsDBNull(DR.Item("code")), "", DR.Item("code"))
                BName = IIf(IsDBNull(DR.Item("name")), "", DR.Item("name"))
                Dim DRow As DataRow = dtbra1.NewRow
                DRow(0) = BCode
                DRow(1) = BName
                dtbra1.Rows.Add(DRow)
            Loop
            DR.Close()

            dtsup.Rows.Clear()
            mySQL = "select `name`, `code` from `master_supplier` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, connMySQL)
            myCommand.Parameters.AddWithValue("@branch", StrBranch)
            DR = myCommand.ExecuteReader
            Do While DR.Read
                BCode = IIf(IsDBNull(DR.Item("code")), "", DR.Item("code"))
                BName = IIf(IsDBNull(DR.Item("name")), "", DR.Item("name"))
                Dim DRow As DataRow = dtsup.NewRow
                DRow(0) = BCode
                DRow(1) = BName
                dtsup.Rows.Add(DRow)
            Loop
            DR.Close()

            dtsls.Rows.Clear()
            mySQL = "select `name`, `code` from `master_sales` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, connMySQL)
            myCommand.Parameters.AddWithValue("@branch", StrBranch)
            DR = myCommand.ExecuteReader
            Do While DR.Read
                BCode = IIf(IsDBNull(DR.Item("code")), "", DR.Item("code"))
                BName = IIf(IsDBNull(DR.Item("name")), "", DR.Item("name"))
                Dim DRow As DataRow = dtsls.NewRow
                DRow(0) = BCode
                DRow(1) = BName
                dtsls.Rows.Add(DRow)
            Loop
            DR.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Closing after the Try block runs whether or not a query failed.
        connMySQL.Close()
    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' The panel toggles between 30 (collapsed) and 122 (expanded). The viewer's top padding
        ' follows so the report sits just below the panel.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        ' Releasing any key moves focus along branch, start date, end date, then Preview.
        DTPTgl1.Focus()
    End Sub

    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        DTPTgl2.Focus()
    End Sub

    Private Sub DTPTgl2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyUp
        BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub CboPeriod_RowSelected(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboPeriod.RowSelected
        ' Cells 1 and 2 are date_from and date_to from DtPeriod. This assumes the combo has an
        ' active row when the event fires.
        DTPTgl1.Value = CboPeriod.ActiveRow.Cells(1).Value
        DTPTgl2.Value = CboPeriod.ActiveRow.Cells(2).Value
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim connMySQL As New MySqlConnection
        Cursor = Cursors.WaitCursor
        Dim RptInvPersediaanSev1 As RptInvPersediaanSev
        Dim strsdate, stredate, strbra As String
        ' strgbra is the default branch, kept when the branch combo is hidden.
        strbra = strgbra
        'CHECKING BRANCH
        If CboBra.Visible And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Cursor = Cursors.Default
            Exit Sub
        ElseIf CboBra.Visible Then
            For Each dr As DataRow In DtBra.Rows
                If CboBra.Text.Trim = dr.Item(0).ToString.Trim Then
                    strbra = dr.Item(1)
                    Exit For
                End If
            Next
        End If
        Dim StrSde As String = ""
        connMySQL = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        strsdate = DTPTgl1.Value.ToString("yyyy-MM-dd")
        stredate = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' strperiod is the display form of the range, while strsdate and stredate use the
        ' yyyy-MM-dd form.
        strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTgl2.Value.ToString("dd-MM-yyyy")
        ' Emptying the report table first means the preview shows only the rows from this run.
        DSLapInventory1.Tables("DtPersediaanSev").Rows.Clear()

        If RBtn1.Checked Then
            P_TLDsev(strbra)
        End If
        If RBtn2.Checked Then
            ' If no SDe is chosen, a message is shown, but the report is still bound below using
            ' the emptied table.
            If CBoSDe.Text.Trim = "" OrElse CBoSDe.ActiveRow Is Nothing Then
                MessageBox.Show("SDe tidak boleh kosong")
            Else
                ' Cell 1 is the msisdn and cell 0 is the name, matching the DtSde layout.
                P_SDesev(strbra, CBoSDe.ActiveRow.Cells(1).Text, CBoSDe.ActiveRow.Cells(0).Text)
            End If
        End If
        Cursor = Cursors.Default
        RptInvPersediaanSev1 = New RptInvPersediaanSev
        ' Right("00" & n, 2) pads each part to two digits. User "adm" at 9:07:02 on 5 March 2024
        ' gives "Printed by: ADM\20240305\090702".
        Dim Strusrp As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        RptInvPersediaanSev1.SetDataSource(DSLapInventory1)
        RptInvPersediaanSev1.SetParameterValue("strprinted", Strusrp)
        CRptV.Visible = True
        ' The previous report object is disposed before the viewer takes the new one, so repeated
        ' previews do not keep old report documents open.
        If CRptV.ReportSource IsNot RptInvPersediaanSev1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = RptInvPersediaanSev1
        ' Only intPrint = 1 shows the print and export buttons, and every other value hides both.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
    End Sub

End Class
