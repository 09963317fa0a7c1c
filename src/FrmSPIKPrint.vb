' Loads lookup tables of code and name pairs for branches, departments, Bagian and Jabatan when
' the form opens, then lets the user give a range of SPIK numbers in two text boxes and checks
' each one against trhSPIKfa for the current branch. On preview, the branch's trhSPIKfa rows (all
' of them, or only the given range) are joined with apk_pribadi. Their codes are turned into names
' through the lookup tables, and the result goes into a DSPersonalia data set that feeds an
' RptFrnSPIK report in the viewer. The lookup tables are form-level state filled in the load
' handler, so preview depends on load having run first. The caller sets strpes, strcons and
' intfprint, which control the range error text, the printed number prefix and whether the print
' button appears.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Infragistics
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Public Class FrmSPIKPrint

    ''' <summary>
    ''' Supplies every MySQL connection in this form through F_con, given the server, user, password
    ''' and database name.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' strpes is the error text shown when the second number is below the first, and strcons is the
    ''' prefix joined to each trno to form the printed number.
    ''' </summary>
    Public strpes, strcons As String
    ''' <summary>
    ''' Only the value 1 shows the viewer's print button; any other value hides it.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Each lookup table holds the name in column 0 and the code in column 1, and is filled once at
    ''' load and read on every preview.
    ''' </summary>
    Dim DtDep, DtJab, DtBagian, DtBra As New DataTable

    Private Sub FrmSPIKPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so the cursor returns to the first
        ' number box every time.
        TBoxSPIKNo1.Focus()
    End Sub
    Private Sub FrmSPIKPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Frmmain1 As FrmMain
        Dim dcKdBra, dcBra, dcKdDep, dcDep, dcKdJab, dcJab, dcKdBagian, dcBagian As DataColumn
        Dim StrBra, StrDep, StrJab, StrBagian As String
        Dim dr1, dr2, dr3 As DataRow
        Dim CmdSQL As String
        Dim csql As MySqlCommand
        Dim myreader As MySqlDataReader

        ' The form is at most 900 wide: a parent 1200 wide gives 900 by 504, and a parent 800 wide
        ' gives 800 by 504.
        Frmmain1 = MdiParent
        If Frmmain1.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(Frmmain1.Width, 504)
        End If

        TTips.SetToolTip(TBoxSPIKNo1, "<INPUT NO. SPIK> untuk panggil SPIK yang sudah ada" & vbCrLf & _
                         "<RightMouse> OR <F1> Daftar No. SPIK ")
        TTips.SetToolTip(TBoxSPIKNo2, "<INPUT NO. SPIK> untuk panggil SPIK yang sudah ada" & vbCrLf & _
                         "<RightMouse> OR <F1> Daftar No. SPIK ")

        dcKdBra = New DataColumn
        dcBra = New DataColumn
        dcKdDep = New DataColumn
        dcDep = New DataColumn
        dcKdJab = New DataColumn
        dcJab = New DataColumn
        dcKdBagian = New DataColumn
        dcBagian = New DataColumn
        dcKdBra.Caption = "Kode"
        dcBra.Caption = "Nama Cabang"
        ' The name column is added before the code column, so index 0 is the name and index 1 is
        ' the code; the columns have no names set, and preview reaches them only by these indexes.
        DtBra.Columns.Add(dcBra)
        DtBra.Columns.Add(dcKdBra)
        DtDep.Columns.Add(dcDep)
        DtDep.Columns.Add(dcKdDep)
        DtJab.Columns.Add(dcJab)
        DtJab.Columns.Add(dcKdJab)
        DtBagian.Columns.Add(dcBagian)
        DtBagian.Columns.Add(dcKdBagian)

        Dim NorneMexTra2 As New ObteNiaTra
        Dim ConMain As New MySqlConnection
        ' Branches, departments and Bagian come from the main database, while Jabatan comes from
        ' the personalia database, so two connections are opened one after the other.
        ConMain = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            ConMain.Open()
            'BRANCH
            CmdSQL = "select name, code from master_branch_all order by name"
            csql = New MySqlCommand(CmdSQL, ConMain)
            myreader = csql.ExecuteReader
            While myreader.Read
                ' A NULL code or name becomes an empty string, and the row is still added.
                StrBra = IIf(IsDBNull(myreader.Item("code")), "", myreader.Item("code"))
                StrDep = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
                dr1 = DtBra.NewRow
                dr1.Item(0) = StrDep
                dr1.Item(1) = StrBra
                DtBra.Rows.Add(dr1)
            End While
            myreader.Close()
            'DEPARTMENT
            CmdSQL = "select name, code from master_department order by name"
            csql = New MySqlCommand(CmdSQL, ConMain)
            myreader = csql.ExecuteReader
            While myreader.Read
                StrBra = IIf(IsDBNull(myreader.Item("code")), "", myreader.Item("code"))
                StrDep = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
                dr2 = DtDep.NewRow
                dr2.Item(0) = StrDep
                dr2.Item(1) = StrBra
                DtDep.Rows.Add(dr2)
            End While
            myreader.Close()
            'Bagian
            CmdSQL = "select name, code from master_bagian order by name"
            csql = New MySqlCommand(CmdSQL, ConMain)
            myreader = csql.ExecuteReader
            While myreader.Read
                StrBra = IIf(IsDBNull(myreader.Item("code")), "", myreader.Item("code"))
                StrBagian = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
                dr3 = DtBagian.NewRow
                dr3.Item(0) = StrBagian
                dr3.Item(1) = StrBra
                DtBagian.Rows.Add(dr3)
            End While
            myreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs after the Try whether or not the queries succeeded, so the connection is released
        ' before it is reassigned.
        ConMain.Close()
        'JABATAN
        ConMain = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            ConMain.Open()
            CmdSQL = "select name, code from master_jabatan order by name"
            csql = New MySqlCommand(CmdSQL, ConMain)
            myreader = csql.ExecuteReader
            While myreader.Read
                StrJab = IIf(IsDBNull(myreader.Item("code")), "", myreader.Item("code"))
                StrBagian = IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name"))
                dr1 = DtJab.NewRow
                dr1.Item(0) = StrBagian
                dr1.Item(1) = StrJab
                DtJab.Rows.Add(dr1)
            End While
            myreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ConMain.Close()


    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the criteria panel between collapsed (30) and expanded (122) and moves the
        ' viewer's top padding to match, so the report is not hidden under the panel.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Me.Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 130
        Else
            Me.Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub TBoxSPIKNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxSPIKNo1.MouseDown
        ' A right-click replaces the text with whatever FrmSPIK.FBrw returns for the "trno" field
        ' and the current text.
        If e.Button = MouseButtons.Right Then TBoxSPIKNo1.Text = FrmSPIK.FBrw("trno", TBoxSPIKNo1.Text)
    End Sub
    Private Sub TBoxSPIKNo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSPIKNo1.KeyUp
        ' F1 opens the same browse as a right-click; Enter then validates the number.
        If e.KeyCode = Keys.F1 Then TBoxSPIKNo1.Text = FrmSPIK.FBrw("trno", TBoxSPIKNo1.Text)
        If e.KeyCode = Keys.Enter Then

            ' An empty box skips the check and simply moves on to the second box; preview then
            ' treats the range as open and lists every SPIK of the branch.
            If TBoxSPIKNo1.Text.Trim <> "" Then
                If FTampil1(TBoxSPIKNo1.Text) = False Then
                    ErrProv.SetError(TBoxSPIKNo1, "No. SPIK tidak ketemu")
                    TBoxSPIKNo1.Text = ""
                    TBoxSPIKNo1.Focus()
                    Exit Sub
                Else
                    ' A found number is copied into the second box, so pressing Enter twice gives
                    ' a range of one number.
                    TBoxSPIKNo2.Text = TBoxSPIKNo1.Text
                End If
            End If
            TBoxSPIKNo2.Focus()
        End If

    End Sub
    Private Sub TBoxSPIKNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxSPIKNo2.MouseDown
        If e.Button = MouseButtons.Right Then TBoxSPIKNo2.Text = FrmSPIK.FBrw("trno", TBoxSPIKNo2.Text)
    End Sub
    Private Sub TBoxSPIKNo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSPIKNo2.KeyUp
        If e.KeyCode = Keys.F1 Then TBoxSPIKNo2.Text = FrmSPIK.FBrw("trno", TBoxSPIKNo2.Text)
        If e.KeyCode = Keys.Enter Then
            If TBoxSPIKNo2.Text.Trim <> "" Then
                ' The second box is checked the same way, but nothing is copied; on success, focus
                ' moves to Preview.
                If FTampil1(TBoxSPIKNo2.Text) = False Then
                    ErrProv.SetError(TBoxSPIKNo2, "No. SPIK tidak ketemu")
                    TBoxSPIKNo2.Text = ""
                    TBoxSPIKNo2.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when trhSPIKfa has at least one row for the current branch strgbra with
    ''' this trno. On a database error the count stays 0, so the callers report the number as not
    ''' found.
    ''' </summary>
    Private Function FTampil1(ByVal strSPIKno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim ConMain As New MySqlConnection
        ConMain = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim csql As MySqlDataReader
        Dim Strsql, strno As String
        strno = ""
        Dim intcn As Integer = 0
        Dim Blncari As Boolean = False
        Strsql = "select count(`trno`) as jlh from trhSPIKfa where `branch`=@branch and `trno` =@trno"
        Try
            ConMain.Open()
            Dim cmd2 As New MySqlCommand(Strsql, ConMain)
            cmd2.Parameters.AddWithValue("@branch", strgbra)
            cmd2.Parameters.AddWithValue("@trno", strSPIKno)
            csql = cmd2.ExecuteReader
            While csql.Read
                ' The count query yields one row, and a NULL count is read as 0.
                intcn = IIf(IsDBNull(csql.Item("jlh")), 0, csql.Item("jlh"))
            End While
            csql.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ConMain.Close()

        If intcn > 0 Then
            Blncari = True
        End If
        Me.Cursor = Cursors.Default

        Return Blncari

    End Function

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' Compares the two numbers by value when both are filled. The message shown comes from
        ' strpes, which is set outside this form.
        If TBoxSPIKNo1.Text.Trim <> "" AndAlso TBoxSPIKNo2.Text.Trim <> "" AndAlso Val(TBoxSPIKNo2.Text.Trim) < Val(TBoxSPIKNo1.Text.Trim) Then
            ErrProv.SetError(TBoxSPIKNo1, strpes)
            TBoxSPIKNo1.Focus()
            Exit Sub
        End If

        Dim ConMain As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor

        Dim StrSql, fname As String
        Dim d1 As Date
        Dim customDate As Date
        Dim customdate2 As Date
        Dim csql As MySqlDataReader
        Dim cmd1 As MySqlCommand
        Dim strnmk, strnik, StrKepem, strbag, StrJab, Strkpl, strrmk As String
        Dim dr As DataRow
        Dim dr02, dr03, dr05, dr06 As DataRow
        Dim StrBra As String
        Dim intno As Integer

        StrSql = ""

        ConMain = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)


        Dim Ds As New DSPersonalia
        Try
            ConMain.Open()
            ' If either box is empty, the range condition is dropped and every SPIK of the branch
            ' is selected. For example, 15 in the first box and a blank second box lists all rows;
            ' the trno parameters are still added but that query does not use them.
            If TBoxSPIKNo1.Text.Trim = "" Or TBoxSPIKNo2.Text.Trim = "" Then
                StrSql = "select a.`trno`,a.`trdate`,a.`nik`,b.`namek`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`,a.`keperluan`,a.`Remarks`,a.`dt_from`,a.`dt_to` "
                StrSql = StrSql & "from `trhspikfa` a,`apk_pribadi` b "
                StrSql = StrSql & "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch order by a.`trno`"
            Else
                StrSql = "select a.`trno`,a.`trdate`,a.`nik`,b.`namek`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`,a.`keperluan`,a.`Remarks`,a.`dt_from`,a.`dt_to` "
                StrSql = StrSql & "from `trhspikfa` a,`apk_pribadi` b "
                StrSql = StrSql & "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch AND (a.`trno` BETWEEN @trno1 AND @trno2) order by a.`trno`"
            End If
            cmd1 = New MySqlCommand(StrSql, ConMain)
            cmd1.Parameters.AddWithValue("@branch", strgbra)
            cmd1.Parameters.AddWithValue("@trno1", TBoxSPIKNo1.Text)
            cmd1.Parameters.AddWithValue("@trno2", TBoxSPIKNo2.Text)
            csql = cmd1.ExecuteReader
            Ds.Tables("dtspik").Clear()
            ' StrBra is set once, before the loop, so the branch code is turned into a name on the
            ' first row, and later rows start from that name instead of the code.
            StrBra = strgbra
            While csql.Read
                intno = IIf(IsDBNull(csql.Item("trno")), 0, csql.Item("trno"))
                ' The printed number is the prefix, a dot and the trno; if strcons holds "X" and
                ' trno is 42, fname is "X.42".
                fname = strcons & "." & intno
                d1 = csql.Item("trdate")
                customDate = csql.Item("dt_from")
                customdate2 = csql.Item("dt_to")
                strnmk = IIf(IsDBNull(csql.Item("namek")), "", csql.Item("namek"))
                strnik = IIf(IsDBNull(csql.Item("nik")), "", csql.Item("nik"))
                strrmk = IIf(IsDBNull(csql.Item("remarks")), "", csql.Item("remarks"))
                StrKepem = IIf(IsDBNull(csql.Item("cd_dep")), "", csql.Item("cd_dep"))
                strbag = IIf(IsDBNull(csql.Item("cd_bagian")), "", csql.Item("cd_bagian"))
                StrJab = IIf(IsDBNull(csql.Item("cd_jab")), "", csql.Item("cd_jab"))
                Strkpl = IIf(IsDBNull(csql.Item("keperluan")), "", csql.Item("keperluan")) 'keperluan
                If StrBra <> "" Then
                    ' Each code is turned into a name by a linear scan that compares trimmed
                    ' codes, and the first match wins. A code with no match, or an empty code, is
                    ' left as it was.
                    For Each dr02 In DtBra.Rows
                        If dr02(1).ToString.Trim = StrBra.Trim Then
                            StrBra = dr02(0) : Exit For
                        End If
                    Next
                End If
                If StrKepem <> "" Then
                    For Each dr03 In DtDep.Rows
                        If dr03(1).ToString.Trim = StrKepem.Trim Then
                            StrKepem = dr03(0) : Exit For
                        End If
                    Next
                End If
                If strbag <> "" Then
                    For Each dr05 In DtBagian.Rows
                        If dr05(1).ToString.Trim = strbag.Trim Then
                            strbag = dr05(0) : Exit For
                        End If
                    Next
                End If
                If StrJab <> "" Then
                    For Each dr06 In DtJab.Rows
                        If dr06(1).ToString.Trim = StrJab.Trim Then
                            StrJab = dr06(0) : Exit For
                        End If
                    Next
                End If
                ' The NIK gets a hyphen before its last four characters; for example, "1234567890"
                ' becomes "123456-7890".
                strnik = Microsoft.VisualBasic.Left(strnik, strnik.Length - 4) & "-" & Microsoft.VisualBasic.Right(strnik, 4)
                ' dtspik is filled by position 0 through 12, so this order must match the column
                ' order of the DSPersonalia table the report reads.
                dr = Ds.Tables("dtspik").NewRow
                dr.Item(0) = fname
                dr.Item(1) = strnik
                dr.Item(2) = strnmk
                dr.Item(3) = StrBra
                dr.Item(4) = StrKepem
                ' Column 5 joins the Bagian name and the department name, for example "Sales /
                ' Finance".
                dr.Item(5) = strbag & " / " & StrKepem
                dr.Item(6) = StrJab
                dr.Item(7) = Strkpl
                dr.Item(8) = customDate
                dr.Item(9) = customdate2
                dr.Item(10) = intno
                dr.Item(11) = strrmk
                dr.Item(12) = d1
                Ds.Tables("dtspik").Rows.Add(dr)
            End While
            csql.Close()

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
            ConMain.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        ConMain.Close()

        Dim rptda As New RptFrnSPIK
        ' The date part is zero-padded to yyyyMMdd, and hours, minutes and seconds are padded.
        ' For example, 9:05:07 is written as "090507".
        Dim fprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & CStr(Now.Year) & Microsoft.VisualBasic.Right("00" & CStr(Now.Month), 2) & _
                                                                                    Microsoft.VisualBasic.Right("00" & CStr(Now.Day), 2) & _
                                                                                    "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & _
                                                                                    Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' The report reads the filled data set, and its strprinted parameter receives the
        ' upper-cased user, the date and the time, separated by backslashes.
        rptda.SetDataSource(Ds)
        rptda.SetParameterValue("strprinted", fprinted)
        CRptV.Visible = True
        ' The old report is disposed before it is replaced, but only when it is a different object
        ' that can be disposed.
        If CRptV.ReportSource IsNot rptda AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptda
        ' The print button follows intfprint on each preview, so a caller can allow viewing
        ' without printing.
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
        Else
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
