' Builds one of two customer reports for the current branch from MySQL and shows it in the
' embedded report viewer. The load handler fills two lookup tables: active sales people (name,
' code) and six day names. The preview button runs PJP when RBtn1 is checked or PJPSA when RBtn2
' is checked. Each of those opens its own connection, runs several queries that fill or patch rows
' in a fresh DSMaster table, and then binds that data set plus header parameters to a new report
' object. The selected sales name is resolved to a code through DtSales; an empty code means every
' sales person in the branch.
Imports MySql.Data.MySqlClient
Public Class FrmSalesJPPrint
    Private NorneMex1 As New NorneMex
    Private NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Only the value 1 enables the viewer's print button in BtnPreview_Click; any other value
    ''' hides it.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Column 0 ("Sales") holds the display name and column 1 ("Kode") holds the code, so lookups
    ''' by the text shown in CboSales return the code from Item(1).
    ''' </summary>
    Public DtSales As New DataTable
    Public DtHari As New DataTable
    ''' <summary>
    ''' Moves focus to the preview button every time the form becomes active, so Enter runs the
    ''' report.
    ''' </summary>
    Private Sub FrmSalesJPPrint_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        BtnPreview.Focus()
    End Sub
    Private Sub FrmSalesJPPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MDIMain As FrmMain = CType(Me.MdiParent, FrmMain)
        ' The width is capped at 900 and shrinks to the MDI parent's width when that is narrower;
        ' the height is fixed at 504.
        If MDIMain.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(MDIMain.Width, 504)
        End If

        Dim dc As New DataColumn
        Dim dc1 As New DataColumn
        Dim dc2 As New DataColumn

        dc.ColumnName = "Hari"
        dc1.ColumnName = "Sales"
        dc2.ColumnName = "Kode"

        DtHari.Columns.Add(dc)
        DtSales.Columns.Add(dc1)
        DtSales.Columns.Add(dc2)

        Dim Sqlcmd As MySqlCommand
        Dim Sqlrd As MySqlDataReader
        Dim strsql As String
        Dim dr As DataRow

        Dim C As New MySqlConnection
        C = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            C.Open()
            ' Only active sales people of the current branch (strgbra) are listed, and only these
            ' names can be resolved to a code later.
            strsql = "select `code`,`name` from `master_sales`  where status=1 and `branch`=@branch "
            Sqlcmd = New MySqlCommand(strsql, C)
            Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            Sqlrd = Sqlcmd.ExecuteReader
            While Sqlrd.Read
                dr = DtSales.NewRow
                ' The name goes in column 0 and the code in column 1. This is the reverse of the
                ' SELECT order, and it matches the "Sales"/"Kode" column order.
                dr(0) = IIf(IsDBNull(Sqlrd("name")), "", Sqlrd("name"))
                dr(1) = IIf(IsDBNull(Sqlrd("code")), "", Sqlrd("code"))
                DtSales.Rows.Add(dr)
            End While
            Sqlrd.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        ' The connection is closed after the Try block, so it is also closed when a query error
        ' was only reported in a message box.
        C.Close()

        Dim i As Integer
        ' Each name is a 6-character slice of the padded string: i=0 takes characters 1–6 ("SENIN
        ' "), and i=2 takes 13–18 ("RABU  "). Trailing spaces are removed later by Trim before the
        ' value reaches SQL.
        For i = 0 To 5
            Dim dr0 As DataRow
            dr0 = DtHari.NewRow
            dr0(0) = Mid("SENIN SELASARABU  KAMIS JUMAT SABTU ", i * 6 + 1, 6)
            DtHari.Rows.Add(dr0)
        Next
        ' The combos display the tables directly. The column widths assume exactly the columns
        ' added above: two for sales, one for day.
        CboSales.DataSource = DtSales
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 150
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 50

        CBoHari.DataSource = DtHari
        CBoHari.DisplayLayout.Bands(0).Columns(0).Width = 150

    End Sub

    ''' <summary>
    ''' Collapses or expands the filter group box between heights 30 and 122. The viewer's top
    ''' padding is moved to match (44 or 130) so the report is not hidden under the box.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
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

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' PJP and PJPSA each set the wait cursor themselves; the default cursor is restored here after
    ''' whichever report ran. If neither radio button is checked, nothing is built.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Me.Cursor = Cursors.WaitCursor
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
        Else
            CRptV.ShowPrintButton = False
        End If

        If RBtn1.Checked Then
            PJP()
        End If
        If RBtn2.Checked Then
            PJPSA()
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Builds the journey-plan report for one day. It selects the active customers whose jp_hari
    ''' equals the chosen day, then patches team-leader names and service numbers into those rows
    ''' before handing the data set to RptFrmSalesJPPrint.
    ''' </summary>
    Sub PJP()
        ' A day is required because the customer query filters on jp_hari; without one no report
        ' is built.
        If CBoHari.Text.Trim = "" Then
            MessageBox.Show("Hari tidak boleh kosong")
            Exit Sub
        End If
        Dim C As New MySqlConnection
        Dim cryRpt As RptFrmSalesJPPrint
        Dim ds As New DSMaster

        Me.Cursor = Cursors.WaitCursor
        Dim strsql As String = ""
        Dim strcompany As String
        Dim strprinted As String
        Dim strsales As String = ""
        Dim dr1 As DataRow

        ' Single quotes in the typed name are doubled so the DataTable filter expression stays
        ' valid. Only the first matching row is used. If nothing matches (for example an empty
        ' box), strsales stays "" and the unfiltered queries below are chosen.
        Dim ColArrayX() As DataRow = DtSales.Select("Sales='" & CboSales.Text.Trim.Replace("'", "''") & "'", "Sales")
        Dim nIndexRowBarang As Integer
        For nIndexRowBarang = 0 To ColArrayX.Length - 1
            dr1 = ColArrayX(nIndexRowBarang)
            strsales = dr1.Item(1)
            Exit For
        Next

        C = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' The table is emptied before filling; ds is a new instance each call, so rows from an
        ' earlier preview cannot carry over.
        ds.Tables("dtjp").Rows.Clear()
        Dim dsPOS As New DSPOS

        Dim Sqlcmd As MySqlCommand
        Dim Sqlrd As MySqlDataReader
        Dim ss As String
        strcompany = ""

        Dim tline As String
        Dim msisdn As String
        Dim k As Integer

        Try
            C.Open()

            strsql = "select `name` from `master_company`  where `code`=@company "
            Sqlcmd = New MySqlCommand(strsql, C)
            Sqlcmd.Parameters.AddWithValue("@company", strocom)
            Sqlrd = Sqlcmd.ExecuteReader
            ' If several company rows matched, the last one read wins; if none match, strcompany
            ' stays "".
            While Sqlrd.Read
                strcompany = IIf(IsDBNull(Sqlrd("name")), "", Sqlrd("name"))
            End While
            Sqlrd.Close()

            ' Both variants join customers to their sales person within the branch. The second one
            ' also restricts to the resolved sales code; @sales is bound in both cases but only
            ' referenced by the second.
            If strsales.Trim = "" Then
                strsql = "SELECT a.`code`,a.`name`,a.`addr`,a.`zip`,a.`Operator_Id`,a.`owner_name`,a.`owner_dateB`,a.`hp`,a.`owner_mother`,a.`owner_religion`,a.`owner_sex`,b.name as sales,b.status,b.cluster,b.subcluster,b.co,b.team,b.`area`,b.`sales_area`  FROM `master_customer` a,`master_sales` b where a.branch=b.branch and a.sales=b.code and a.status='1' and a.branch=@branch and a.`jp_hari`=@hari ORDER BY a.`code`"
            Else
                strsql = "SELECT a.`code`,a.`name`,a.`addr`,a.`zip`,a.`Operator_Id`,a.`owner_name`,a.`owner_dateB`,a.`hp`,a.`owner_mother`,a.`owner_religion`,a.`owner_sex`,b.name as sales,b.status,b.cluster,b.subcluster,b.co,b.team,b.`area`,b.`sales_area`  FROM `master_customer` a,`master_sales` b where a.branch=b.branch and a.sales=b.code and a.status='1' and a.branch=@branch and a.`jp_hari`=@hari and a.sales=@sales ORDER BY a.`code`"
            End If
            Sqlcmd = New MySqlCommand(strsql, C)
            Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            Sqlcmd.Parameters.AddWithValue("@hari", CBoHari.Text.Trim)
            Sqlcmd.Parameters.AddWithValue("@sales", strsales)
            Sqlrd = Sqlcmd.ExecuteReader
            While Sqlrd.Read
                Dim dr99 As DataRow
                dr99 = ds.Tables("dtjp").NewRow

                dr99(0) = IIf(IsDBNull(Sqlrd("area")), "", Sqlrd("area"))
                dr99(1) = IIf(IsDBNull(Sqlrd("sales_area")), "", Sqlrd("sales_area"))
                dr99(2) = IIf(IsDBNull(Sqlrd("sales")), "", Sqlrd("sales"))
                dr99(3) = IIf(IsDBNull(Sqlrd("cluster")), "", Sqlrd("cluster"))
                dr99(4) = IIf(IsDBNull(Sqlrd("subcluster")), "", Sqlrd("subcluster"))
                dr99(5) = IIf(IsDBNull(Sqlrd("team")), "", Sqlrd("team"))
                dr99(6) = IIf(IsDBNull(Sqlrd("co")), "", Sqlrd("co"))
                ' The day column repeats the combo text as shown, including any padding, rather
                ' than the trimmed value used in the query.
                dr99(7) = CBoHari.Text
                ' Column 8 starts empty so the service-number pass below can tell whether it is
                ' adding the first number or appending another.
                dr99(8) = ""
                dr99(9) = IIf(IsDBNull(Sqlrd("name")), "", Sqlrd("name"))
                dr99(10) = IIf(IsDBNull(Sqlrd("addr")), "", Sqlrd("addr"))
                dr99(11) = IIf(IsDBNull(Sqlrd("zip")), "", Sqlrd("zip"))
                dr99(12) = IIf(IsDBNull(Sqlrd("operator_id")), "", Sqlrd("operator_id"))
                dr99(13) = ""
                dr99(14) = IIf(IsDBNull(Sqlrd("owner_name")), "", Sqlrd("owner_name"))
                ' A missing birth date is replaced with the current date and time, not left blank.
                dr99(15) = IIf(IsDBNull(Sqlrd("owner_dateB")), Now, Sqlrd("owner_dateB"))
                dr99(16) = IIf(IsDBNull(Sqlrd("hp")), "", Sqlrd("hp"))
                dr99(17) = IIf(IsDBNull(Sqlrd("owner_mother")), "", Sqlrd("owner_mother"))
                dr99(18) = IIf(IsDBNull(Sqlrd("owner_sex")), "", Sqlrd("owner_sex"))
                dr99(19) = IIf(IsDBNull(Sqlrd("owner_religion")), "", Sqlrd("owner_religion"))
                dr99(20) = IIf(IsDBNull(Sqlrd("code")), "", Sqlrd("code"))

                ds.Tables("dtjp").Rows.Add(dr99)
            End While
            Sqlrd.Close()

            ' Each team in the branch is joined to its leader's sales record, giving the team code
            ' and the leader's name.
            strsql = "select a.code,a.leader,b.`name` from `master_sales_team` a,master_sales b where a.branch=b.branch and a.leader=b.code and a.branch=@branch"
            Sqlcmd = New MySqlCommand(strsql, C)
            Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            Sqlrd = Sqlcmd.ExecuteReader
            While Sqlrd.Read
                Dim dr99 As DataRow

                ' A null code or name becomes 0, which is converted to the string "0" when
                ' assigned to the String variables.
                tline = IIf(IsDBNull(Sqlrd("code")), 0, Sqlrd("code"))
                msisdn = IIf(IsDBNull(Sqlrd("name")), 0, Sqlrd("name"))

                ' Every row whose tl column equals the team code has column 5 overwritten with the
                ' leader's name. Teams with no customer rows in the report simply match nothing.
                Dim ColArray99() As DataRow = ds.Tables("dtjp").Select("tl='" & tline.Trim & "'", "tl")
                For k = 0 To ColArray99.Length - 1
                    dr99 = ColArray99(k)
                    dr99(5) = msisdn
                Next
            End While
            Sqlrd.Close()

            ' This query is not limited by day, so numbers belonging to customers outside the
            ' report find no row and are skipped.
            If strsales.Trim = "" Then
                strsql = "SELECT a.code,b.msisdn2 FROM `master_customer` a,`master_customer_sev` b where a.branch=b.branch and a.code=b.cd_cust and a.status='1' and a.branch=@branch"
            Else
                strsql = "SELECT a.code,b.msisdn2 FROM `master_customer` a,`master_customer_sev` b where a.branch=b.branch and a.code=b.cd_cust and a.status='1' and a.branch=@branch and a.sales=@sales"
            End If
            Sqlcmd = New MySqlCommand(strsql, C)
            Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            Sqlcmd.Parameters.AddWithValue("@sales", strsales)
            Sqlrd = Sqlcmd.ExecuteReader
            While Sqlrd.Read
                Dim dr99 As DataRow
                ss = IIf(IsDBNull(Sqlrd("code")), "", Sqlrd("code"))
                Dim ColArray99() As DataRow = ds.Tables("dtjp").Select("cdcust='" & ss & "'", "cdcust")
                For k = 0 To ColArray99.Length - 1
                    dr99 = ColArray99(k)
                    ' Numbers for the same customer are joined with ", ". If customer C has
                    ' services A then B, column 8 goes from "" to "A" to "A, B", in reader order.
                    If dr99(8).ToString.Trim = "" Then
                        dr99(8) = IIf(IsDBNull(Sqlrd("msisdn2")), "", Sqlrd("msisdn2"))
                    Else
                        dr99(8) = dr99(8).ToString.Trim & ", " & IIf(IsDBNull(Sqlrd("msisdn2")), "", Sqlrd("msisdn2"))
                    End If
                Next
            End While
            Sqlrd.Close()

        Catch myerror As Exception
            ' Any query error is shown and the method continues. The report is still built with
            ' whatever rows were loaded before the failure.
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        C.Close()

        cryRpt = New RptFrmSalesJPPrint
        ' The date and time parts are padded to two digits, so 9:05:07 prints as "090507".
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

        ' The whole DSMaster data set is handed to the report, which reads the table it is
        ' designed for.
        cryRpt.SetDataSource(ds)
        cryRpt.SetParameterValue("strcompany", strcompany)
        cryRpt.SetParameterValue("strprinted", strprinted)

        CRptV.Visible = True
        ' The previous report object is disposed before being replaced, so repeated previews do
        ' not keep old reports alive. The IsNot check prevents disposing the object about to be
        ' shown.
        If CRptV.ReportSource IsNot cryRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = cryRpt
    End Sub

    ''' <summary>
    ''' Builds the report for the selected date. It starts from the saldo_awal_rs rows matched to
    ''' customers through their msisdn2, adds sales quantities from invoices on the same date, and
    ''' ranks rows by their master_server grouping. All results go to RptFrmSalesJPPrintSA1, and
    ''' unlike PJP no day is required.
    ''' </summary>
    Sub PJPSA()
        Dim C As New MySqlConnection
        Dim cryRpt As RptFrmSalesJPPrintSA1
        Dim ds As New DSMaster

        Me.Cursor = Cursors.WaitCursor
        Dim strsql As String = ""
        Dim strcompany As String
        Dim strprinted As String
        Dim strsales As String = ""
        Dim dr1 As DataRow

        ' The same name-to-code lookup as in PJP; an unmatched name leaves strsales empty and
        ' selects the branch-wide queries.
        Dim ColArrayX() As DataRow = DtSales.Select("Sales='" & CboSales.Text.Trim.Replace("'", "''") & "'", "Sales")
        Dim nIndexRowBarang As Integer
        For nIndexRowBarang = 0 To ColArrayX.Length - 1
            dr1 = ColArrayX(nIndexRowBarang)
            strsales = dr1.Item(1)
            Exit For
        Next

        C = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ds.Tables("dtjpsa").Rows.Clear()
        Dim dsPOS As New DSPOS

        Dim Sqlcmd As MySqlCommand
        Dim Sqlrd As MySqlDataReader
        strcompany = ""

        Dim tline, rs, sdn As String
        Dim msisdn As String
        Dim k, d As Integer
        Dim dc As DataColumn
        Dim dc1 As DataColumn
        Dim mytable As DataTable
        Dim id1 As Long
        Dim x As Integer

        Try
            C.Open()
            strsql = "select `name` from `master_company`  where `code`=@company "
            Sqlcmd = New MySqlCommand(strsql, C)
            Sqlcmd.Parameters.AddWithValue("@company", strocom)
            Sqlrd = Sqlcmd.ExecuteReader
            While Sqlrd.Read
                strcompany = IIf(IsDBNull(Sqlrd("name")), "", Sqlrd("name"))
            End While
            Sqlrd.Close()

            ' The rows are ordered by sales code then rs, and a.rs is joined to b.msisdn2, so each
            ' row's rs equals the service number stored in column 8.
            If strsales.Trim = "" Then
                strsql = "SELECT a.`rs`,a.`sd_name`,a.`product`,a.`bbq`,b.`cd_cust`,b.msisdn1,b.msisdn2,c.`code`,c.`name`,c.`addr`,c.`rtrw`,c.`kecamatan`,c.`kelurahan`,c.`owner_name`,c.`Operator_Id`,c.`hp`,c.`phone`,c.`jp_hari`,d.`name` as sales,d.status,d.cluster,d.team,d.`area`,d.`sales_area` from saldo_awal_rs a, master_customer_sev b, master_customer c,master_sales d where a.`branch`=b.branch and a.rs=b.msisdn2 and b.`branch`=c.branch and b.`cd_cust`=c.code and c.`branch`=d.branch and c.sales=d.code and a.tgl=@tgl and a.branch=@branch ORDER BY c.sales,a.`rs`"
            Else
                strsql = "SELECT a.`rs`,a.`sd_name`,a.`product`,a.`bbq`,b.`cd_cust`,b.msisdn1,b.msisdn2,c.`code`,c.`name`,c.`addr`,c.`rtrw`,c.`kecamatan`,c.`kelurahan`,c.`owner_name`,c.`Operator_Id`,c.`hp`,c.`phone`,c.`jp_hari`,d.`name` as sales,d.status,d.cluster,d.team,d.`area`,d.`sales_area` from saldo_awal_rs a, master_customer_sev b, master_customer c,master_sales d where a.`branch`=b.branch and a.rs=b.msisdn2 and b.`branch`=c.branch and b.`cd_cust`=c.code and c.`branch`=d.branch and c.sales=d.code and a.tgl=@tgl and a.branch=@branch and c.sales=@sales ORDER BY c.sales,a.`rs`"
            End If
            Sqlcmd = New MySqlCommand(strsql, C)
            ' The date is sent as an 8-digit yyyyMMdd string, and the invoice query below compares
            ' trdate the same way.
            Sqlcmd.Parameters.AddWithValue("@tgl", DtpTgl.Value.ToString("yyyyMMdd"))
            Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            Sqlcmd.Parameters.AddWithValue("@sales", strsales)
            Sqlrd = Sqlcmd.ExecuteReader
            sdn = ""
            id1 = 0
            While Sqlrd.Read
                ' The product code decides which quantity column (18–23) receives bbq and which
                ' unit value multiplies it.
                sdn = IIf(IsDBNull(Sqlrd("product")), "", Sqlrd("product"))
                id1 = 0
                Dim dr99 As DataRow
                dr99 = ds.Tables("dtjpsa").NewRow

                dr99(0) = IIf(IsDBNull(Sqlrd("area")), "", Sqlrd("area"))
                dr99(1) = IIf(IsDBNull(Sqlrd("sales_area")), "", Sqlrd("sales_area"))
                ' The sales name is filled only for a sales person with status "1"; otherwise
                ' column 2 is left unassigned.
                If IIf(IsDBNull(Sqlrd("status")), "", Sqlrd("status")) = "1" Then
                    dr99(2) = IIf(IsDBNull(Sqlrd("sales")), "", Sqlrd("sales"))
                End If
                dr99(3) = IIf(IsDBNull(Sqlrd("jp_hari")), "", Sqlrd("jp_hari"))
                dr99(4) = IIf(IsDBNull(Sqlrd("cluster")), "", Sqlrd("cluster"))
                dr99(5) = IIf(IsDBNull(Sqlrd("team")), "", Sqlrd("team"))
                ' A team code of "0" is shown blank.
                If (dr99(5) = "0") Then
                    dr99(5) = ""
                End If
                dr99(7) = IIf(IsDBNull(Sqlrd("cd_cust")), "", Sqlrd("cd_cust"))
                dr99(8) = IIf(IsDBNull(Sqlrd("msisdn2")), "", Sqlrd("msisdn2"))
                dr99(9) = IIf(IsDBNull(Sqlrd("name")), "", Sqlrd("name"))
                dr99(10) = IIf(IsDBNull(Sqlrd("addr")), "", Sqlrd("addr"))
                dr99(11) = IIf(IsDBNull(Sqlrd("rtrw")), "", Sqlrd("rtrw"))
                dr99(12) = IIf(IsDBNull(Sqlrd("kelurahan")), "", Sqlrd("kelurahan"))
                dr99(13) = IIf(IsDBNull(Sqlrd("kecamatan")), "", Sqlrd("kecamatan"))
                dr99(14) = IIf(IsDBNull(Sqlrd("owner_name")), "", Sqlrd("owner_name"))
                dr99(15) = IIf(IsDBNull(Sqlrd("hp")), "", Sqlrd("hp")) & ", " & IIf(IsDBNull(Sqlrd("phone")), "", Sqlrd("phone"))
                dr99(16) = IIf(IsDBNull(Sqlrd("operator_id")), "", Sqlrd("operator_id"))
                ' Column 17 is a sort rank that starts at 0. The master_server pass later sets it
                ' to 2 or more for numbers that have an entry there.
                dr99(17) = 0
                dr99(32) = IIf(IsDBNull(Sqlrd("sd_name")), "", Sqlrd("sd_name"))
                ' "Outlet" is the default group name in column 33. It is replaced by the
                ' sd_bayangan value when the number appears in master_server.
                dr99(33) = "Outlet"

                ' For example, product "10" with bbq 3 puts 3 in column 20 and gives id1 = 3 ×
                ' 10000 = 30000. A product code outside the six listed sets no quantity and leaves
                ' id1 at 0.
                Select Case sdn.Trim
                    Case "2"
                        dr99(18) = IIf(IsDBNull(Sqlrd("bbq")), 0, Sqlrd("bbq"))
                        id1 = id1 + (dr99(18) * 2000)
                    Case "5" '5000
                        dr99(19) = IIf(IsDBNull(Sqlrd("bbq")), 0, Sqlrd("bbq"))
                        id1 = id1 + (dr99(19) * 5000)
                    Case "10" '10000
                        dr99(20) = IIf(IsDBNull(Sqlrd("bbq")), 0, Sqlrd("bbq"))
                        id1 = id1 + (dr99(20) * 10000)
                    Case "25" '25000
                        dr99(21) = IIf(IsDBNull(Sqlrd("bbq")), 0, Sqlrd("bbq"))
                        id1 = id1 + (dr99(21) * 25000)
                    Case "50" '50000
                        dr99(22) = IIf(IsDBNull(Sqlrd("bbq")), 0, Sqlrd("bbq"))
                        id1 = id1 + (dr99(22) * 50000)
                    Case "100" '100000
                        dr99(23) = IIf(IsDBNull(Sqlrd("bbq")), 0, Sqlrd("bbq"))
                        id1 = id1 + (dr99(23) * 100000)
                End Select
                ' Column 24 holds this row's value (quantity × unit) and is the amount merged into
                ' an existing row below.
                dr99(24) = id1
                x = 0
                ' Rows are unique per number. If a row with the same rs already exists, the
                ' quantity is added to that row's matching product column, and its column 24 grows
                ' by this row's value. For example, 30000 plus a product "5" bbq of 2 (10000)
                ' gives 40000.
                Dim ColArray99() As DataRow = ds.Tables("dtjpsa").Select("rs='" & dr99(8).ToString.Trim & "'", "rs")
                For k = 0 To ColArray99.Length - 1
                    dr1 = ColArray99(k)
                    Select Case sdn.Trim
                        Case "2"
                            dr1(18) = dr1(18) + IIf(IsDBNull(Sqlrd("bbq")), 0, Sqlrd("bbq"))
                            id1 = id1 + (dr1(18) * 2000)
                        Case "5" '5000
                            dr1(19) = dr1(19) + IIf(IsDBNull(Sqlrd("bbq")), 0, Sqlrd("bbq"))
                            id1 = id1 + (dr1(19) * 5000)
                        Case "10" '10000
                            dr1(20) = dr1(20) + IIf(IsDBNull(Sqlrd("bbq")), 0, Sqlrd("bbq"))
                            id1 = id1 + (dr1(20) * 10000)
                        Case "25" '25000
                            dr1(21) = dr1(21) + IIf(IsDBNull(Sqlrd("bbq")), 0, Sqlrd("bbq"))
                            id1 = id1 + (dr1(21) * 25000)
                        Case "50" '50000
                            dr1(22) = dr1(22) + IIf(IsDBNull(Sqlrd("bbq")), 0, Sqlrd("bbq"))
                            id1 = id1 + (dr1(22) * 50000)
                        Case "100" '100000
                            dr1(23) = dr1(23) + IIf(IsDBNull(Sqlrd("bbq")), 0, Sqlrd("bbq"))
                            id1 = id1 + (dr1(23) * 100000)
                    End Select
                    dr1(24) = dr1(24) + dr99(24)
                    x = 1
                    Exit For
                Next
                ' The new row is added only when no existing row had the same number; otherwise it
                ' is dropped after merging.
                If x = 0 Then
                    ds.Tables("dtjpsa").Rows.Add(dr99)
                End If
            End While
            Sqlrd.Close()

            ' The same leader-name patch as in PJP, applied to the rows of dtjpsa through their tl
            ' column.
            strsql = "select a.code,a.leader,b.`name` from `master_sales_team` a,master_sales b where a.branch=b.branch and a.leader=b.code and a.branch=@branch"
            Sqlcmd = New MySqlCommand(strsql, C)
            Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            Sqlrd = Sqlcmd.ExecuteReader
            While Sqlrd.Read
                Dim dr99 As DataRow

                tline = IIf(IsDBNull(Sqlrd("code")), 0, Sqlrd("code"))
                msisdn = IIf(IsDBNull(Sqlrd("name")), 0, Sqlrd("name"))

                Dim ColArray99() As DataRow = ds.Tables("dtjpsa").Select("tl='" & tline.Trim & "'", "tl")
                For k = 0 To ColArray99.Length - 1
                    dr99 = ColArray99(k)
                    dr99(5) = msisdn
                Next
            End While
            Sqlrd.Close()

            '--get data sd (JP SA)
            If strsales.Trim = "" Then
                strsql = "select a.cd_sales,b.`to_MSISDN`, b.`product`,b.`qty` from trhinvfa a,trdinvfc b where a.branch=b.branch and a.trno=b.trno and a.branch=@branch and a.trdate=@tgl order by a.cd_sales,b.`to_MSISDN`"
            Else
                strsql = "select a.cd_sales,b.`to_MSISDN`, b.`product`,b.`qty` from trhinvfa a,trdinvfc b where a.branch=b.branch and a.trno=b.trno and a.branch=@branch and a.trdate=@tgl and a.cd_sales=@sales ORDER BY a.cd_sales,b.`to_MSISDN`"
            End If
            Sqlcmd = New MySqlCommand(strsql, C)
            Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            Sqlcmd.Parameters.AddWithValue("@tgl", DtpTgl.Value.ToString("yyyyMMdd"))
            Sqlcmd.Parameters.AddWithValue("@sales", strsales)
            Sqlrd = Sqlcmd.ExecuteReader
            ' Each invoice line on the date goes to the first row whose rs equals its to_MSISDN.
            ' Lines for numbers not in the opening-balance rows are ignored.
            While Sqlrd.Read
                Dim dr99 As DataRow
                sdn = IIf(IsDBNull(Sqlrd("product")), "", Sqlrd("product"))
                ' A null destination becomes "0", which matches no real rs value.
                rs = IIf(IsDBNull(Sqlrd("to_MSISDN")), 0, Sqlrd("to_MSISDN"))
                id1 = 0
                Dim ColArray99() As DataRow = ds.Tables("dtjpsa").Select("rs='" & rs.Trim & "'", "rs")
                For k = 0 To ColArray99.Length - 1
                    dr99 = ColArray99(k)
                    ' Column 6 is stamped with the report date on each row that received at least
                    ' one invoice line.
                    dr99(6) = DtpTgl.Value
                    Select Case sdn.Trim
                        Case "2"
                            dr99(25) = dr99(25) + IIf(IsDBNull(Sqlrd("qty")), 0, Sqlrd("qty"))
                            id1 = id1 + (dr99(25) * 2000)
                        Case "5" '5000
                            dr99(26) = dr99(26) + IIf(IsDBNull(Sqlrd("qty")), 0, Sqlrd("qty"))
                            id1 = id1 + (dr99(26) * 5000)
                        Case "10" '10000
                            dr99(27) = dr99(27) + IIf(IsDBNull(Sqlrd("qty")), 0, Sqlrd("qty"))
                            id1 = id1 + (dr99(27) * 10000)
                        Case "25" '25000
                            dr99(28) = dr99(28) + IIf(IsDBNull(Sqlrd("qty")), 0, Sqlrd("qty"))
                            id1 = id1 + (dr99(28) * 25000)
                        Case "50" '50000
                            dr99(29) = dr99(29) + IIf(IsDBNull(Sqlrd("qty")), 0, Sqlrd("qty"))
                            id1 = id1 + (dr99(29) * 50000)
                        Case "100" '100000
                            dr99(30) = dr99(30) + IIf(IsDBNull(Sqlrd("qty")), 0, Sqlrd("qty"))
                            id1 = id1 + (dr99(30) * 100000)
                    End Select
                    ' id1 is reset for every invoice line, so column 31 is the updated column's
                    ' running total times its unit value. After lines for product "2" and then
                    ' "5", it holds only the product-5 figure.
                    dr99(31) = id1
                    Exit For
                Next
            End While
            Sqlrd.Close()

            '--sort backgound JP SA
            k = 1
            ' k and d both start at 1. Because k is incremented before use, the first group is
            ' numbered 2, leaving 0 for numbers outside master_server.
            d = 1
            dc = New DataColumn
            dc1 = New DataColumn
            mytable = New DataTable
            dc.ColumnName = "no"
            dc1.ColumnName = "nama"
            mytable.Columns.Add(dc)
            mytable.Columns.Add(dc1)

            ' The distinct sd_bayangan values are numbered in sorted order. For example, groups P
            ' and Q become 2 and 3 in the "no" column of mytable.
            strsql = "select `sd_bayangan` from master_server where branch=@branch group by `sd_bayangan` order by `sd_bayangan`"
            Sqlcmd = New MySqlCommand(strsql, C)
            Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            Sqlrd = Sqlcmd.ExecuteReader
            While Sqlrd.Read
                k = k + 1
                Dim dr99 As DataRow
                dr99 = mytable.NewRow
                dr99(0) = k
                dr99(1) = IIf(IsDBNull(Sqlrd("sd_bayangan")), "", Sqlrd("sd_bayangan"))
                mytable.Rows.Add(dr99)
            End While
            Sqlrd.Close()

            ' Each server number gets its group's rank and name written into the first dtjpsa row
            ' with that rs.
            strsql = "select rs,`sd_bayangan` from master_server where branch=@branch order by sd_bayangan,rs"
            Sqlcmd = New MySqlCommand(strsql, C)
            Sqlcmd.Parameters.AddWithValue("@branch", strgbra)
            Sqlrd = Sqlcmd.ExecuteReader
            While Sqlrd.Read
                Dim dr99 As DataRow
                sdn = IIf(IsDBNull(Sqlrd("sd_bayangan")), "", Sqlrd("sd_bayangan"))
                rs = IIf(IsDBNull(Sqlrd("rs")), 0, Sqlrd("rs"))
                ' d keeps the rank found here. If a name has no entry in mytable, the previous
                ' value of d is reused.
                Dim ColArray999() As DataRow = mytable.Select("nama='" & sdn.Trim & "'", "nama")
                For k = 0 To ColArray999.Length - 1
                    dr99 = ColArray999(k)
                    d = dr99(0)
                    Exit For
                Next
                Dim ColArray99() As DataRow = ds.Tables("dtjpsa").Select("rs='" & rs.Trim & "'", "rs")
                For k = 0 To ColArray99.Length - 1
                    dr1 = ColArray99(k)
                    ' The rank goes to column 17 and the group name replaces "Outlet" in column
                    ' 33.
                    dr1(17) = d
                    dr1(33) = sdn
                    Exit For
                Next
            End While
            Sqlrd.Close()
            '!--sort backgound JP SA
        Catch myerror As Exception
            ' As in PJP, an error only shows a message. The report is still built from the rows
            ' filled so far, and the connection is closed just after.
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        C.Close()

        cryRpt = New RptFrmSalesJPPrintSA1
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

        cryRpt.SetDataSource(ds)
        cryRpt.SetParameterValue("strprinted", strprinted)
        cryRpt.SetParameterValue("strcompany", strcompany)
        ' Besides the printed-by line and the company name, this report takes the selected date as
        ' a parameter.
        cryRpt.SetParameterValue("dtdate", DtpTgl.Value)

        CRptV.Visible = True
        ' Disposes the report currently shown before replacing it, as in PJP.
        If CRptV.ReportSource IsNot cryRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = cryRpt
    End Sub

    ''' <summary>
    ''' The day-based report needs the day combo, so the date picker is hidden.
    ''' </summary>
    Private Sub RBtn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.CheckedChanged
        Label1.Visible = True
        CBoHari.Visible = True

        Label2.Visible = False
        DtpTgl.Visible = False
    End Sub

    ''' <summary>
    ''' The date-based report uses the date picker instead of the day combo.
    ''' </summary>
    Private Sub RBtn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.CheckedChanged
        Label1.Visible = False
        CBoHari.Visible = False

        Label2.Visible = True
        DtpTgl.Visible = True
    End Sub
End Class
