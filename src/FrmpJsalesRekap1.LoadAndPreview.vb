' Loads lookup data for the current branch and previews a sales recap report. On load, the form
' reads branches, sales staff, sales teams, a setup code and the company name from MySQL. These go
' into the DtBra and DtSales tables and the shared strings strbranchx, strlevelkacab and
' strcompany. In DtSales, team codes are rewritten into team leader names. Preview calls P_invoice
' or P_invoice1, then binds DSLapPenjualan1 to a report class picked by the product setting and
' the separate checkbox. It stamps the report with the user and time and shows it in CRptV.
Partial Public Class FrmpJsalesRekap1
    Inherits System.Windows.Forms.Form

    Private Sub FrmpJsalesRekap1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The cast fails if the MDI parent is not a FrmMain; the parent's width is used below to
        ' cap the form's width.
        Dim f As FrmMain = CType(Me.MdiParent, FrmMain)
        Dim objUser As New NorneMexUser
        objUser.F_frmrights(NorneMexMod.strgrp, "lappiutangrekaphariancanvasser")
        ' The width is 818 unless the parent is narrower: a 700-wide parent gives a 700x437 form.
        ' The height is always 437.
        If f.Width >= 818 Then
            Me.Size = New System.Drawing.Size(818, 437)
        Else
            Me.Size = New System.Drawing.Size(f.Width, 437)
        End If
        '**Branch
        Dim c1 As New DataColumn
        Dim c2 As New DataColumn
        Dim c3 As New DataColumn
        Dim c4 As New DataColumn
        Dim c5 As New DataColumn
        Dim c6 As New DataColumn
        Dim c7 As New DataColumn
        Dim c8 As New DataColumn
        Dim c9 As New DataColumn
        Dim c01 As New DataColumn
        Dim c02 As New DataColumn
        Dim c03 As New DataColumn


        ' c3 and c4 get only captions, so DtSales assigns them default column names when they are
        ' added. They are reached by index (2 and 3) further down.
        c1.Caption = "Kode"
        c1.ColumnName = "Kode"
        c2.Caption = "Nama"
        c2.ColumnName = "Nama"
        c3.Caption = "Team Leader"
        c4.Caption = "level"


        c5.Caption = "Kode"
        c5.ColumnName = "Kode"
        c6.Caption = "Nama"
        c6.ColumnName = "Nama"

        c7.Caption = "Kode"
        c8.Caption = "Nama"
        c9.Caption = "Kode"
        c01.Caption = "Nama"

        c02.Caption = "Kode"
        c03.Caption = "Nama"


        ' DtSales holds four columns and DtBra two; rows for both are filled by position rather
        ' than by column name.
        DtSales.Columns.Add(c1)
        DtSales.Columns.Add(c2)
        DtSales.Columns.Add(c3)
        DtSales.Columns.Add(c4)


        DtBra.Columns.Add(c5)
        DtBra.Columns.Add(c6)

        ' strbranchx stays empty unless a branch row's code equals strgbra.
        strbranchx = ""

        Dim cn As New MySql.Data.MySqlClient.MySqlConnection
        ' The connection is opened inside the Try, so a failed connect goes to the same message
        ' box as a failed query.
        cn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim Rd As MySql.Data.MySqlClient.MySqlDataReader

        Try
            cn.Open()
            Dim codex As String
            Dim namax As String
            Dim teamx As String
            Dim levelx As String
            Dim Rowx As DataRow
            ' Every query in this block is filtered by the current branch strgbra, passed as a
            ' parameter.
            mySQL = "select `code`, `name` from `master_branch` where branch=@branch order by `code`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Rd = myCommand.ExecuteReader
            While Rd.Read
                ' DB nulls become empty strings, so the string variables and comparisons below
                ' never hold DBNull.
                namax = IIf(IsDBNull(Rd.Item("name")) = True, "", Rd.Item("name"))
                codex = IIf(IsDBNull(Rd.Item("code")) = True, "", Rd.Item("code"))
                ' The name goes into index 0 and the code into index 1.
                Rowx = DtBra.NewRow
                Rowx(0) = namax
                Rowx(1) = codex
                DtBra.Rows.Add(Rowx)
                ' Remembers the display name of the user's own branch.
                If codex = NorneMexMod.strgbra Then
                    strbranchx = namax
                End If
            End While
            Rd.Close()
            ' Reset before the query. If several setup rows match, the last one read wins; if none
            ' match, it stays empty.
            strlevelkacab = ""
            mySQL = "select `kode_kacab` from `master_setup` where branch=@branch "
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Rd = myCommand.ExecuteReader
            While Rd.Read
                strlevelkacab = IIf(IsDBNull(Rd.Item("kode_kacab")) = True, "", Rd.Item("kode_kacab"))
            End While
            Rd.Close()

            mySQL = "select `code`, `name`,`team`,level from `master_sales` where branch=@branch order by `code`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Rd = myCommand.ExecuteReader
            While Rd.Read
                namax = IIf(IsDBNull(Rd.Item("name")) = True, "", Rd.Item("name"))
                codex = IIf(IsDBNull(Rd.Item("code")) = True, "", Rd.Item("code"))
                teamx = IIf(IsDBNull(Rd.Item("team")) = True, "", Rd.Item("team"))
                levelx = IIf(IsDBNull(Rd.Item("level")) = True, "", Rd.Item("level"))
                ' Index 0 takes the name, 1 the code, 2 the raw team code and 3 the level. The
                ' team loop below relies on the code being at 1 and the team at 2.
                Rowx = DtSales.NewRow
                Rowx(0) = namax
                Rowx(1) = codex
                Rowx(2) = teamx
                Rowx(3) = levelx
                DtSales.Rows.Add(Rowx)
            End While
            Rd.Close()

            ' Turns the team codes in DtSales into leader names. A team with an empty leader is
            ' skipped, so its sales rows keep the team code.
            mySQL = "select `code`, `name`,`leader` from `master_sales_team` where branch=@branch order by `code`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Rd = myCommand.ExecuteReader
            While Rd.Read
                codex = IIf(IsDBNull(Rd.Item("code")) = True, "", Rd.Item("code"))
                teamx = IIf(IsDBNull(Rd.Item("leader")) = True, "", Rd.Item("leader"))
                If teamx <> "" Then
                    ' Finds the leader's sales code in column 1 and swaps in that row's name. If
                    ' no sales row matches, teamx keeps the leader code itself.
                    For Each rowz As DataRow In DtSales.Rows
                        If rowz(1).ToString.Trim = teamx.Trim Then
                            teamx = rowz(0)
                            Exit For
                        End If
                    Next
                    ' Every sales row whose team column equals this team code gets the leader
                    ' value. Example: team T1 has leader S05, and sales row S05 has name N, so
                    ' each row with team T1 now holds N in column 2.
                    For Each rowz As DataRow In DtSales.Rows
                        If rowz(2).ToString.Trim = codex.Trim Then
                            rowz(2) = teamx
                        End If
                    Next
                End If
            End While
            Rd.Close()

            ' If several rows match, the last one read wins; if none match, strcompany keeps its
            ' earlier value.
            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@code", NorneMexMod.strocom)
            Rd = myCommand.ExecuteReader
            While Rd.Read
                strcompany = IIf(IsDBNull(Rd.Item("name")) = True, "", Rd.Item("name"))
            End While
            Rd.Close()

        Catch myerror As Exception
            ' Any failure is shown and swallowed, so the form still opens with whatever rows were
            ' loaded before the error.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Placed after the Try so the connection is closed on both the success and the error path.
        cn.Close()

    End Sub
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Height 30 means collapsed ("+") and 140 means expanded ("-"). The viewer's top padding
        ' moves with the panel (44 or 142) so the report stays just below it.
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

    Private Sub DTpTglA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPTgl1.ValueChanged
        ' Picking a start date collapses the range to that single day, so the end date has to be
        ' set after the start.
        DTPTgl2.Value = DTPTgl1.Value
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim tglfrom As String
        Dim tglto As String
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection
        Dim slsnam As String = ""
        Cursor = Cursors.WaitCursor
        cn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        tglfrom = DTPTgl1.Value.ToString("yyyy-MM-dd")
        tglto = DTPTgl2.Value.ToString("yyyy-MM-dd")

        ' With the box unchecked, P_invoice and the base report classes are used. With it checked,
        ' P_invoice1 and the "1" report variants are used. Both paths bind DSLapPenjualan1 after
        ' the call.
        If ChkBoxPisah.Checked = False Then
            P_invoice(NorneMexMod.strgbra)
            ' The product setting is compared trimmed and lowercased. Any value other than the two
            ' cases assigns no report, and the viewer keeps what it showed before.
            Select Case NorneMexMod.StrProgramProduk.Trim.ToLower
                Case "indosat"
                    Dim RPTPjRekapSales As New RPTPjRekapSales
                    Dim strprinted As String
                    ' The stamp reads "Printed by: USER\yyyyMMdd\HHmmss". Right("00" & n, 2) pads
                    ' each part to two digits: month 3 gives "003", then "03".
                    strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.Month), 2) & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.Day), 2) & "\" & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Hours), 2) & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)
                    RPTPjRekapSales.SetDataSource(DSLapPenjualan1)
                    RPTPjRekapSales.SetParameterValue("strprinted", strprinted)
                    Me.CRptV.Visible = True
                    ' The previous report source is disposed before it is replaced, unless it is
                    ' the same object, so each preview releases the report it supersedes.
                    If CRptV.ReportSource IsNot RPTPjRekapSales AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                    CRptV.ReportSource = RPTPjRekapSales
                Case "axis"
                    Dim RPTPjRekapSales_Axis As New RPTPjRekapSales_Axis
                    Dim strprinted As String
                    strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.Month), 2) & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.Day), 2) & "\" & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Hours), 2) & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)
                    RPTPjRekapSales_Axis.SetDataSource(DSLapPenjualan1)
                    RPTPjRekapSales_Axis.SetParameterValue("strprinted", strprinted)
                    Me.CRptV.Visible = True
                    If CRptV.ReportSource IsNot RPTPjRekapSales_Axis AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                    CRptV.ReportSource = RPTPjRekapSales_Axis
            End Select
        Else
            P_invoice1(NorneMexMod.strgbra)
            Select Case NorneMexMod.StrProgramProduk.Trim.ToLower
                Case "indosat"
                    Dim RPTPjRekapSales As New RPTPjRekapSales1
                    Dim strprinted As String
                    strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.Month), 2) & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.Day), 2) & "\" & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Hours), 2) & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)
                    RPTPjRekapSales.SetDataSource(DSLapPenjualan1)
                    RPTPjRekapSales.SetParameterValue("strprinted", strprinted)
                    Me.CRptV.Visible = True
                    If CRptV.ReportSource IsNot RPTPjRekapSales AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                    CRptV.ReportSource = RPTPjRekapSales
                Case "axis"
                    Dim RPTPjRekapSales_Axis As New RPTPjRekapSales_Axis1
                    Dim strprinted As String
                    strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.Month), 2) & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.Day), 2) & "\" & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Hours), 2) & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) & Microsoft.VisualBasic.Strings.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)
                    RPTPjRekapSales_Axis.SetDataSource(DSLapPenjualan1)
                    RPTPjRekapSales_Axis.SetParameterValue("strprinted", strprinted)
                    Me.CRptV.Visible = True
                    If CRptV.ReportSource IsNot RPTPjRekapSales_Axis AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                    CRptV.ReportSource = RPTPjRekapSales_Axis
            End Select

        End If


        Cursor = Cursors.Default
        ' Print and export are shown only when intPrint is 1; any other value hides both buttons.
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
    End Sub

End Class
