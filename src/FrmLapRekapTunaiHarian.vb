' Builds a daily recap of cash received per salesperson, outlet or location for one branch and
' shows it in a report viewer. Load and CboBra_RowSelected fill the in-memory lookup tables
' (branches, suppliers, salespeople with team names, locations) and the strlevelkacab and
' strcompany values from MySQL for a branch. BtnPreview_Click picks the branch and calls
' P_invoice. P_invoice reads receipts in the date range, translates codes through those lookup
' tables and sums the cash into DSKas1, which BtnPreview_Click then binds to the report. P_invoice
' therefore depends on Load, or a later branch selection, having filled the lookups first.
Imports MySql.Data.MySqlClient
Public Class FrmLapRekapTunaiHarian
    ''' <summary>
    ''' Every database method gets its connection from NorneMex1.F_con, using the same server, user,
    ''' password and database globals.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' DtBra lists the branches of the user's group and feeds CboBra; DtBra1, DtSales, Dtloc and
    ''' DtSup are code lookups for the chosen branch. The captions set in Load do not match the
    ''' contents: DtBra and DtSales hold the name in column 0 and the code in column 1, while the
    ''' other three hold the code first.
    ''' </summary>
    Dim DtBra, DtSales, DtBra1, Dtloc, DtSup As New DataTable
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Typed dataset whose DtRekapTerimaUangHarian table P_invoice refills on each preview and the
    ''' report reads through SetDataSource.
    ''' </summary>
    Dim DSKas1 As DSKas = New DSKas()
    Dim strcompany As String
    ''' <summary>
    ''' Holds kode_kacab from master_setup for the current branch. P_invoice regroups salespeople
    ''' whose level equals this value under "TOTAL SD".
    ''' </summary>
    Dim strlevelkacab As String

    ''' <summary>
    ''' Runs the same rights check and sizing as Load each time the form regains focus. The width is
    ''' capped at 818 or at the MDI parent's width, whichever is smaller, and the height stays 437.
    ''' </summary>
    Private Sub FrmLapRekapTunaiHarian_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        Dim FrmMain As FrmMain = MdiParent
        Dim objUser As New NorneMexUser()
        objUser.F_frmrights(strgrp, "lappiutangrekapharian")
        If FrmMain.Width >= 818 Then
            Me.Size = New Size(818, 437)
        Else
            Me.Size = New Size(FrmMain.Width, 437)
        End If
    End Sub

    ''' <summary>
    ''' Runs once per form instance, so the column schemas are built here only; adding the same
    ''' DataColumn objects again would fail. The lookups are loaded for the user's home branch
    ''' strgbra.
    ''' </summary>
    Private Sub FrmLapRekapTunaiHarian_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FrmMain As FrmMain = MdiParent
        Dim objUser As New NorneMexUser()
        objUser.F_frmrights(strgrp, "lappiutangrekapharian")
        If FrmMain.Width >= 818 Then
            Me.Size = New Size(818, 437)
        Else
            Me.Size = New Size(FrmMain.Width, 437)
        End If
        ' Each of the twelve columns goes into exactly one table; only captions are set, so every
        ' column keeps its default type and name.
        Dim DC, DC1, DC2, DC3, DC4, DC5, DC6, DC7, DC8, DC9, DC10, DC11 As New DataColumn
        Dim CrtSO As MySqlConnection
        Dim MyDtr As MySqlDataReader
        Dim str, str1, str2, strlevel As String
        Dim DR As DataRow
        Dim n As Int16
        Dim i As Integer
        DC.Caption = "Kode"
        DC1.Caption = "Nama"
        DC2.Caption = "Team Leader"
        DC3.Caption = "level"
        DC4.Caption = "Kode"
        DC5.Caption = "Nama"
        DC6.Caption = "Kode"
        DC7.Caption = "Nama"
        DC8.Caption = "Kode"
        DC9.Caption = "Nama"
        DC10.Caption = "Kode"
        DC11.Caption = "Nama"
        DtSales.Columns.Add(DC)
        DtSales.Columns.Add(DC1)
        DtSales.Columns.Add(DC2)
        DtSales.Columns.Add(DC3)
        DtBra.Columns.Add(DC4)
        DtBra.Columns.Add(DC5)
        DtBra1.Columns.Add(DC6)
        DtBra1.Columns.Add(DC7)
        Dtloc.Columns.Add(DC8)
        Dtloc.Columns.Add(DC9)
        DtSup.Columns.Add(DC10)
        DtSup.Columns.Add(DC11)
        ' The new connection is immediately replaced by the one F_con returns.
        CrtSO = New MySqlConnection
        CrtSO = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            CrtSO.Open()
            mySQL = "select `code`, `name` from `master_branch` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                ' NULL name or code values become empty strings so that the row still loads.
                str1 = IIf(IsDBNull(MyDtr.Item("name")), "", MyDtr.Item("name"))
                str = IIf(IsDBNull(MyDtr.Item("code")), "", MyDtr.Item("code"))
                DR = DtBra1.NewRow
                DR(0) = str
                DR(1) = str1
                DtBra1.Rows.Add(DR)
            Loop
            MyDtr.Close()
            ' Lists the distinct branches available to the user's group; GROUP BY collapses
            ' duplicate group rows, so n ends up as the number of distinct branches.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@group group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@group", strgrp)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                str = IIf(IsDBNull(MyDtr.Item("branch")), "", MyDtr.Item("branch"))
                str1 = IIf(IsDBNull(MyDtr.Item("name")), "", MyDtr.Item("name"))
                DR = DtBra.NewRow
                ' The name goes into column 0 because CboBra displays that column, and both Load
                ' and RowSelected map the shown name back to the code in column 1.
                DR(0) = str1
                DR(1) = str
                DtBra.Rows.Add(DR)
                n += 1
            Loop
            MyDtr.Close()
            mySQL = "select `code`, `name` from `master_supplier` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                str1 = IIf(IsDBNull(MyDtr.Item("name")), "", MyDtr.Item("name"))
                str = IIf(IsDBNull(MyDtr.Item("code")), "", MyDtr.Item("code"))
                DR = DtSup.NewRow
                DR(0) = str
                DR(1) = str1
                DtSup.Rows.Add(DR)
            Loop
            MyDtr.Close()
            ' Reset first so that a branch with no master_setup row leaves the value empty rather
            ' than keeping the previous branch's value; when there are several rows, the last one
            ' read wins.
            strlevelkacab = ""
            mySQL = "select `kode_kacab` from `master_setup` where branch=@branch "
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                strlevelkacab = IIf(IsDBNull(MyDtr.Item("kode_kacab")), "", MyDtr.Item("kode_kacab"))
            Loop
            MyDtr.Close()
            mySQL = "select `code`, `name`,`team`,`level` from `master_sales` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                str1 = IIf(IsDBNull(MyDtr.Item("name")), "", MyDtr.Item("name"))
                str = IIf(IsDBNull(MyDtr.Item("code")), "", MyDtr.Item("code"))
                str2 = IIf(IsDBNull(MyDtr.Item("team")), "", MyDtr.Item("team"))
                strlevel = IIf(IsDBNull(MyDtr.Item("level")), "", MyDtr.Item("level"))
                DR = DtSales.NewRow
                ' The DtSales layout is 0 name, 1 code, 2 team and 3 level; P_invoice matches on
                ' column 1 and reads columns 0, 2 and 3.
                DR(0) = str1
                DR(1) = str
                DR(2) = str2
                DR(3) = strlevel
                DtSales.Rows.Add(DR)
            Loop
            MyDtr.Close()
            mySQL = "select `code`, `name` from `master_sales_team` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                str = IIf(IsDBNull(MyDtr.Item("code")), "", MyDtr.Item("code"))
                str2 = IIf(IsDBNull(MyDtr.Item("name")), "", MyDtr.Item("name"))
                ' Replaces team codes in column 2 with team names. For example, a salesperson with
                ' team "T1" and a team row ("T1", "ALPHA") ends up with "ALPHA". Teams with an
                ' empty name, and codes with no team row, keep the raw code.
                If str2 <> "" Then
                    For Each DR In DtSales.Rows
                        If DR(2).ToString.Trim = str.Trim Then
                            DR(2) = str2
                        End If
                    Next
                End If
            Loop
            MyDtr.Close()
            mySQL = "select `code`, `name` from `master_location` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                str1 = IIf(IsDBNull(MyDtr.Item("name")), "", MyDtr.Item("name"))
                str = IIf(IsDBNull(MyDtr.Item("code")), "", MyDtr.Item("code"))
                DR = Dtloc.NewRow
                DR(0) = str
                DR(1) = str1
                Dtloc.Rows.Add(DR)
            Loop
            MyDtr.Close()
            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@code", strocom)
            MyDtr = myCommand.ExecuteReader
            ' Company name for strocom; only Load sets it, so changing the branch later does not
            ' change the company shown on the report.
            Do While MyDtr.Read
                strcompany = IIf(IsDBNull(MyDtr.Item("name")), "", MyDtr.Item("name"))
            Loop
            MyDtr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Closed outside the Try so that the connection is released after an error as well.
        CrtSO.Close()
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
        ' Preselects the home branch by matching its code in column 1 and showing its name from
        ' column 0. When there is no match the text stays empty.
        For i = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next
        ' The branch picker appears only when the group has more than one branch. BtnPreview_Click
        ' uses this visibility to decide whether the branch comes from the picker or from strgbra.
        If n > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If
    End Sub

    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter panel between collapsed (30) and expanded (140) and moves the
        ' viewer's top padding to match, so the report stays just below the panel.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 140
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 142
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub DTpTglA_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl1.ValueChanged
        ' Changing the start date copies it into the end date, so the range defaults to a single
        ' day; the end date can still be changed afterwards.
        DTPTgl2.Value = DTPTgl1.Value
    End Sub
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the branch-dependent lookups for the newly chosen branch. DtBra itself and
    ''' strcompany are not reloaded. If no DtBra name matches the combo text, strcode stays empty
    ''' and every query below runs with an empty branch code.
    ''' </summary>
    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        Dim CrtSO As MySqlConnection
        Dim MyDtr As MySqlDataReader
        Dim str, str1, str2, strlevel As String
        Dim DR As DataRow
        Dim strcode As String = ""
        For Each DR In DtBra.Rows
            If CboBra.Text.Trim = DR(0).ToString.Trim Then
                strcode = DR(1)
                Exit For
            End If
        Next
        CrtSO = New MySqlConnection
        CrtSO = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            CrtSO.Open()
            ' Each table is cleared just before its own query. A failure partway through therefore
            ' leaves the later tables still holding the previous branch's rows.
            DtBra1.Rows.Clear()
            mySQL = "select `code`, `name` from `master_branch` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@branch", strcode)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                str1 = IIf(IsDBNull(MyDtr.Item("name")), "", MyDtr.Item("name"))
                str = IIf(IsDBNull(MyDtr.Item("code")), "", MyDtr.Item("code"))
                DR = DtBra1.NewRow
                DR(0) = str
                DR(1) = str1
                DtBra1.Rows.Add(DR)
            Loop
            MyDtr.Close()
            DtSup.Clear()
            mySQL = "select `code`, `name` from `master_supplier` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@branch", strcode)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                str1 = IIf(IsDBNull(MyDtr.Item("name")), "", MyDtr.Item("name"))
                str = IIf(IsDBNull(MyDtr.Item("code")), "", MyDtr.Item("code"))
                DR = DtSup.NewRow
                DR(0) = str
                DR(1) = str1
                DtSup.Rows.Add(DR)
            Loop
            MyDtr.Close()
            strlevelkacab = ""
            mySQL = "select `kode_kacab` from `master_setup` where branch=@branch "
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@branch", strcode)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                strlevelkacab = IIf(IsDBNull(MyDtr.Item("kode_kacab")), "", MyDtr.Item("kode_kacab"))
            Loop
            MyDtr.Close()
            ' The same column layout as in Load (0 name, 1 code, 2 team, 3 level), because
            ' P_invoice reads these positions.
            DtSales.Rows.Clear()
            mySQL = "select `code`, `name`,`team`,`level` from `master_sales` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@branch", strcode)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                str1 = IIf(IsDBNull(MyDtr.Item("name")), "", MyDtr.Item("name"))
                str = IIf(IsDBNull(MyDtr.Item("code")), "", MyDtr.Item("code"))
                str2 = IIf(IsDBNull(MyDtr.Item("team")), "", MyDtr.Item("team"))
                strlevel = IIf(IsDBNull(MyDtr.Item("level")), "", MyDtr.Item("level"))
                DR = DtSales.NewRow
                DR(0) = str1
                DR(1) = str
                DR(2) = str2
                DR(3) = strlevel
                DtSales.Rows.Add(DR)
            Loop
            MyDtr.Close()
            mySQL = "select `code`, `name` from `master_sales_team` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@branch", strcode)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                str = IIf(IsDBNull(MyDtr.Item("code")), "", MyDtr.Item("code"))
                str2 = IIf(IsDBNull(MyDtr.Item("name")), "", MyDtr.Item("name"))
                If str2 <> "" Then
                    ' Same team-code-to-name substitution as in Load, now applied to the new
                    ' branch's salespeople.
                    For Each DR In DtSales.Rows
                        If DR(2).ToString.Trim = str.Trim Then
                            DR(2) = str2
                        End If
                    Next
                End If
            Loop
            MyDtr.Close()
            Dtloc.Rows.Clear()
            mySQL = "select `code`, `name` from `master_location` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, CrtSO)
            myCommand.Parameters.AddWithValue("@branch", strcode)
            MyDtr = myCommand.ExecuteReader
            Do While MyDtr.Read
                str1 = IIf(IsDBNull(MyDtr.Item("name")), "", MyDtr.Item("name"))
                str = IIf(IsDBNull(MyDtr.Item("code")), "", MyDtr.Item("code"))
                DR = Dtloc.NewRow
                DR(0) = str
                DR(1) = str1
                Dtloc.Rows.Add(DR)
            Loop
            MyDtr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        CrtSO.Close()
    End Sub

    ''' <summary>
    ''' Validates the branch choice, fills DSKas1 through P_invoice and then shows a fresh report
    ''' instance in CRptV.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim ConSO As New MySqlConnection
        Dim rptass As RPTARRekapTunaiHarian
        Dim strfrdate1, strfrdate2, strtype As String
        Dim strbranch As String = strgbra
        Me.Cursor = Cursors.WaitCursor
        ' When the picker is shown but empty, the error provider flags it, the cursor is restored
        ' and nothing is queried.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        ElseIf CboBra.Visible = True Then
            ' Cell 1 of the picker's active row is the branch code, matching the DtBra layout.
            strbranch = CboBra.ActiveRow.Cells(1).Text
        End If
        strtype = ""

        ConSO = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        strfrdate1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        strfrdate2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' P_invoice must finish before the report is created, because the report binds DSKas1 as
        ' it stands at that moment.
        P_invoice(strbranch)

        rptass = New RPTARRekapTunaiHarian
        Me.Cursor = Cursors.Default
        ' Each date part is zero-padded with Right("00" & value, 2). For example, month 3, day 5
        ' at 9:07:03 for user "adm" gives "Printed by: ADM\<year>0305\090703".
        Dim strpath As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        rptass.SetDataSource(DSKas1)
        rptass.SetParameterValue("strprinted", strpath)
        CRptV.Visible = True
        ' Disposes the previously shown report before replacing it, unless it is the same object.
        If CRptV.ReportSource IsNot rptass AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptass
        ' The global intPrint decides whether the viewer offers printing and exporting; any other
        ' value hides both buttons.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
    End Sub

    ''' <summary>
    ''' Combines four receipt queries for one branch and the selected dates, keeping only lines with
    ''' positive cash. Each line is classified and summed into one recap row per sales label per
    ''' receipt day.
    ''' </summary>
    Sub P_invoice(ByVal strbranch As String)
        Dim ConSO As New MySqlConnection
        Dim strfrdate1, strfrdate2, strinv1, strfrdetail As String
        Dim MyTrHO As ObteNiaTra
        ConSO = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        MyTrHO = New ObteNiaTra
        strfrdate1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        strfrdate2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' The @office code comes from F_formcode("INV"). The first three queries require inv_cons
        ' to equal it, and the fourth requires it to differ.
        Dim stroffice As String = MyTrHO.F_formcode("INV")
        Try
            ConSO.Open()
            strinv1 = ""
            ' Cleared so that each preview starts from an empty recap rather than adding to the
            ' last one.
            DSKas1.Tables("DtRekapTerimaUangHarian").Rows.Clear()
            ' The first query takes invoices whose customer type is '3' and names the party from
            ' master_customer; the next two do the same for type '2' from master_supplier and type
            ' '1' from master_branch.
            strinv1 = "select distinct a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,d.`name`,c.`trdate` as `date_inv`,c.`type_sales`,c.`cd_sales`,b.`cash` " & _
                " from `trharfa` a,`trdarfa` b,`trhinvfa` c, `master_customer` d where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and " & _
                " a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and c.`type_cust`='3' and c.`cd_cust`=d.`code` and a.`branch`=@branch" & _
                " AND (a.`trdate` BETWEEN @date1 AND @date2) and b.`cash`>0 and b.inv_cons=@office "
            strinv1 = strinv1 & " union select distinct a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,d.`name`,c.`trdate` as `date_inv`,c.`type_sales`,c.`cd_sales`,b.`cash` " & _
                " from `trharfa` a,`trdarfa` b,`trhinvfa` c, `master_supplier` d where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and " & _
                " a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and c.`type_cust`='2' and c.`cd_cust`=d.`code` and a.`branch`=@branch" & _
                " AND (a.`trdate` BETWEEN @date1 AND @date2) and b.`cash`>0 and b.inv_cons=@office "
            ' Each part of the union yields the same nine columns. Because plain UNION removes
            ' duplicates, two identical receipt lines are counted only once.
            strinv1 = strinv1 & " union select distinct a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,d.`name`,c.`trdate` as `date_inv`,c.`type_sales`,c.`cd_sales`,b.`cash` " & _
                " from `trharfa` a,`trdarfa` b,`trhinvfa` c, `master_branch` d where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and " & _
                " a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and c.`type_cust`='1' and c.`cd_cust`=d.`code` and a.`branch`=@branch" & _
                " AND (a.`trdate` BETWEEN @date1 AND @date2) and b.`cash`>0 and b.inv_cons=@office "
            ' The fourth query joins trharsafa and master_sales for line type '4' and copies
            ' a.cd_sales into both type_sales and cd_sales; the check on sales type below relies
            ' on that to mark these rows as type "4".
            strinv1 = strinv1 & " union select distinct a.`date_edit`,a.`trno`,a.`trdate`, b.`inv_no`,d.`name`,c.`trdate` as `date_inv`,a.`cd_sales` as `type_sales`,a.`cd_sales`,b.`cash` " & _
                " from `trharfa` a,`trdarfa` b,`trharsafa` c, `master_sales` d where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`branch`=d.`branch` and " & _
                " a.`trno`=b.`trno` and b.`inv_no`=c.`trno` and b.`type_cust`='4' and b.`cd_cust`=d.`code` and a.`branch`=@branch" & _
                " AND (a.`trdate` BETWEEN @date1 AND @date2) and b.`cash`>0 and b.inv_cons<>@office "
            Dim MyCmd As MySqlCommand = New MySqlCommand(strinv1, ConSO)
            MyCmd.Parameters.AddWithValue("@branch", strbranch)
            MyCmd.Parameters.AddWithValue("@date1", strfrdate1)
            MyCmd.Parameters.AddWithValue("@date2", strfrdate2)
            MyCmd.Parameters.AddWithValue("@office", stroffice)
            Dim MyDtr As MySqlDataReader = MyCmd.ExecuteReader
            Dim mtrdate, mdate_inv1, mtrdp1 As Date
            Dim strsales_team, strsales_cd, strsales_type12, strcust_type12, strds As String
            Dim bolAdaaro As Boolean
            Dim DR1, DR2, DR3, DR4, dr As DataRow
            Dim decJumlah As Decimal = 0
            Do While MyDtr.Read
                ' GetDateTime is called without a NULL check, so these two columns must always
                ' hold a value.
                mtrdate = MyDtr.GetDateTime("trdate")
                mdate_inv1 = MyDtr.GetDateTime("date_inv")
                strds = IIf(IsDBNull(MyDtr.Item("name")) = True, "", MyDtr.Item("name"))
                strsales_type12 = IIf(IsDBNull(MyDtr.Item("type_sales")) = True, "", MyDtr.Item("type_sales"))
                strsales_cd = IIf(IsDBNull(MyDtr.Item("cd_sales")) = True, "", MyDtr.Item("cd_sales"))
                decJumlah = IIf(IsDBNull(MyDtr.GetDecimal("cash")) = True, 0, MyDtr.GetDecimal("cash"))
                strcust_type12 = ""
                strfrdetail = ""
                strsales_team = ""
                ' Equal type and code values only come from the fourth query. For example,
                ' type_sales "S01" with cd_sales "S01" becomes type "4".
                If strsales_cd = strsales_type12 Then
                    strsales_type12 = "4"
                End If
                ' Type 1 swaps the code for the branch name (DtBra1) and type 3 for the location
                ' name (Dtloc). Type 4 swaps it for the salesperson name, takes the team name as
                ' the group and takes the level column into strsales_team. Any other type, or a
                ' code with no match, keeps the raw code and empty labels.
                Select Case strsales_type12
                    Case "1"
                        For Each dr In DtBra1.Rows
                            If dr(0).ToString.Trim = strsales_cd.Trim Then
                                strsales_cd = dr(1)
                                strcust_type12 = "OWN OUTLET"
                                strfrdetail = "TOTAL OWN OUTLET "
                                Exit For
                            End If
                        Next
                    Case "3"
                        For Each dr In Dtloc.Rows
                            If dr(0).ToString.Trim = strsales_cd.Trim Then
                                strsales_cd = dr(1)
                                strcust_type12 = "LOKASI"
                                strfrdetail = "TOTAL LOKASI "
                                Exit For
                            End If
                        Next
                    Case "4"
                        For Each dr In DtSales.Rows
                            If dr(1).ToString.Trim = strsales_cd.Trim Then
                                strsales_cd = dr(0)
                                strcust_type12 = dr(2)
                                strsales_team = dr(3)
                                strfrdetail = "TOTAL " & dr(2)
                                Exit For
                            End If
                        Next
                End Select
                ' A salesperson whose level equals the branch's kode_kacab is reported under the
                ' party name from the query, grouped as "TOTAL SD". A kode_kacab of "0" or empty
                ' turns this regrouping off.
                If strsales_team = strlevelkacab And strlevelkacab.Trim <> "0" And strlevelkacab.Trim <> "" Then
                    strsales_cd = strds
                    strcust_type12 = "TOTAL SD"
                    strfrdetail = "TOTAL PENJUALAN OFFICE KE SD/D1"
                End If
                ' Looks for an existing recap row with the same sales label and the same receipt
                ' day; the yyyyMMdd strings make the comparison ignore the time of day.
                bolAdaaro = False
                For Each DR1 In DSKas1.Tables("DtRekapTerimaUangHarian").Rows
                    ' A recap row that throws while being read or compared, for example through a
                    ' failed date conversion, is skipped silently and does not count as a match.
                    Try
                        mtrdp1 = DR1(1)
                        If DR1("sales").trim = strsales_cd.Trim And mtrdp1.ToString("yyyyMMdd") = mtrdate.ToString("yyyyMMdd") Then
                            ' Money for an invoice dated on the receipt day counts as a cash sale;
                            ' otherwise it counts as settling receivables. Either way it is added
                            ' to total_uang. For example, 100 received on the invoice's own day
                            ' adds 100 to jual_tunai, while the same 100 on a later day adds it to
                            ' lunas_ar.
                            If mtrdate.ToString("yyyyMMdd") = mdate_inv1.ToString("yyyyMMdd") Then
                                DR1("jual_tunai") += decJumlah
                            Else
                                DR1("lunas_ar") += decJumlah
                            End If
                            DR1("total_uang") += decJumlah
                            bolAdaaro = True
                            Exit For
                        End If
                    Catch ex As Exception
                    End Try
                Next
                If bolAdaaro = False Then
                    ' Column 1 receives the receipt date, which the matching loop above reads
                    ' back. Column 2 is the combo text, which is the home branch name set in Load
                    ' even when the picker is hidden.
                    DR3 = DSKas1.Tables("DtRekapTerimaUangHarian").NewRow
                    DR3.Item(0) = strcompany
                    DR3.Item(1) = mtrdate
                    DR3.Item(2) = CboBra.Text
                    DR3.Item(3) = strsales_cd
                    DR3.Item(4) = strcust_type12
                    DR3.Item(8) = strfrdetail
                    If mtrdate.ToString("yyyyMMdd") = mdate_inv1.ToString("yyyyMMdd") Then
                        DR3("jual_tunai") += decJumlah
                    Else
                        DR3("lunas_ar") += decJumlah
                    End If
                    DR3("total_uang") += decJumlah
                    DSKas1.Tables("DtRekapTerimaUangHarian").Rows.Add(DR3)
                    Continue Do
                End If
            Loop
            MyDtr.Close()
        Catch myerror As Exception
            System.Windows.Forms.MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ConSO.Close()
    End Sub
End Class
