#Region "Imports"


Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

#End Region

''' <summary>
''' Print-preview form for general-ledger journal vouchers. The user picks a journal type with the
''' radio buttons and optionally a range of journal numbers. On preview, matching detail and header
''' rows are copied into the dtjurvouc table of DSGl1, which then feeds a Crystal report shown in
''' CRptV.
''' </summary>
Public Class FrmGLJurnalVchPrint
#Region "Property"

    '======================================================
    ' property
    '======================================================
    Private NorneMex1 As New NorneMex
    ''' <summary>
    ''' Supplies the voucher code prefix through F_formcode("JVC"), used in Printvoucher to build
    ''' the voucher number column.
    ''' </summary>
    Private NorneMexTra1 As New ObteNiaTra
    Private DsLapJb As New DataSet
    Private Dtrek As New DataTable
    ''' <summary>
    ''' Department lookup table with columns code and nama, filled once in Load and searched per
    ''' detail row so a department code can be replaced by its name.
    ''' </summary>
    Private Dtdep As New DataTable
    Private mycn As New MySqlConnection
    Private myCommand As MySqlCommand
    Private mySQL As String

    ''' <summary>
    ''' When this equals 1, the report viewer shows its print and export buttons; any other value
    ''' hides them.
    ''' </summary>
    Public intfprint As Integer
    Public strcd As String
    Public strnm As String
    ''' <summary>
    ''' Typed dataset whose dtjurvouc table is cleared and refilled on every preview and then handed
    ''' to the report as its data source.
    ''' </summary>
    Public DSGl1 As New DSGLTrx
#End Region

#Region "Form Event"
    '======================================================
    ' Form event
    '======================================================

    Private Sub FrmGLJurnalVchPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Puts the cursor in the first journal number box each time the form becomes active,
        ' including after returning from another MDI child.
        TBoxvNo1.Focus()
    End Sub
    ''' <summary>
    ''' Sizes the form inside its MDI parent, sets the lookup tooltips and loads the department list
    ''' into Dtdep before any preview can run.
    ''' </summary>
    Private Sub FrmGLJurnalvchPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim myDC1, myDC2 As DataColumn
        Dim mydr As MySqlDataReader
        Dim fmain As FrmMain = CType(Me.MdiParent, FrmMain)

        '======================================================
        'posisi form
        '======================================================
        If fmain.Width >= 900 Then
            ' Width is capped at 900 pixels; a narrower parent gets a form as wide as the parent,
            ' and height stays at 504 either way.
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(fmain.Width, 504)
        End If



        TTips.SetToolTip(TBoxvNo1, "<INPUT NO. Jurnal> untuk panggil Data yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. Jurnal ")
        TTips.SetToolTip(TBoxvNo2, "<INPUT NO. Jurnal> untuk panggil Data yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. Jurnal ")

        myDC1 = New DataColumn
        myDC2 = New DataColumn


        myDC1.ColumnName = "code"
        myDC2.ColumnName = "nama"

        Dtdep.Columns.Add(myDC1)
        Dtdep.Columns.Add(myDC2)


        ' Opens one short-lived connection only to read departments; it is closed after the Try
        ' block whether or not the read failed.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)

        Try
            mycn.Open()
            mySQL = "select distinct `code`,`name` from `master_department` order by `code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            mydr = myCommand.ExecuteReader
            While mydr.Read
                Dim r As DataRow = Dtdep.NewRow()
                ' Null codes and names become empty strings, so later lookups on Dtdep never meet
                ' DBNull.
                r(0) = IIf(IsDBNull(mydr("code")), "", mydr("code"))
                r(1) = IIf(IsDBNull(mydr("name")), "", mydr("name"))
                Dtdep.Rows.Add(r)
            End While
            mydr.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()

    End Sub


    ''' <summary>
    ''' Toggles the filter group between collapsed (30 pixels high, "+") and expanded (122 pixels,
    ''' "-"). It also moves the viewer's top padding between 44 and 130 so the report stays below
    ''' the group.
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
        '======================================================
        ' Keluar dari Form
        '======================================================
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns True when at least one journal header in trhjvfa has this number for the current
    ''' branch strgbra. It counts matching rows, so a missing number gives 0 and returns False. A
    ''' database error is shown in a message box and also returns False.
    ''' </summary>
    Private Function FTampil1(ByVal strjvno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        Dim mydr As MySqlDataReader
        Dim mySQL As String = ""
        Dim mycomm As MySqlCommand
        Dim intbaris As Integer
        intbaris = 0
        FTampil1 = False

        ' Both values go in as parameters, so the number typed by the user never becomes part of
        ' the SQL text.
        mySQL = "select count(`trno`) as jlh from trhjvfa" & " where `branch`=@branch and `trno` =@trno"
        Try
            mycn.Open()
            mycomm = New MySqlCommand(mySQL, mycn)
            mycomm.Parameters.AddWithValue("@branch", strgbra)
            mycomm.Parameters.AddWithValue("@trno", strjvno)
            mydr = mycomm.ExecuteReader
            While mydr.Read
                ' COUNT always yields exactly one row, so the loop runs once; a null count is
                ' treated as 0.
                intbaris = IIf(IsDBNull(mydr.Item(("jlh"))) = True, 0, mydr.Item(("jlh")))
            End While
            mydr.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        If intbaris > 0 Then
            FTampil1 = True
        End If

        ' Restores the cursor on both the found and not-found paths; the Try block keeps
        ' exceptions from skipping this line.
        Me.Cursor = Cursors.Default

    End Function
    ''' <summary>
    ''' F1 opens the journal browser from FrmGLJurnalVch.FBrw and puts the chosen number into the
    ''' first box. Enter checks the typed number with FTampil1 before moving on.
    ''' </summary>
    Private Sub TBoxBankNo1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxvNo1.KeyUp

        If e.KeyCode = Keys.F1 Then
            TBoxvNo1.Text = FrmGLJurnalVch.FBrw("trno", TBoxvNo1.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxvNo1.Text.Trim <> "" Then
                ' An unknown number is flagged and cleared and focus stays here. A known number is
                ' copied into the second box, so one Enter preselects a single-journal range.
                If FTampil1(TBoxvNo1.Text) = False Then
                    ErrProv.SetError(TBoxvNo1, "No. Jurnal tidak ketemu")
                    TBoxvNo1.Text = ""
                    TBoxvNo1.Focus()
                    Exit Sub
                Else
                    ErrProv.SetError(TBoxvNo1, "")
                    TBoxvNo2.Text = TBoxvNo1.Text
                End If
            End If
            ' A blank first box skips the check and just moves on, leaving the range open at this
            ' end.
            TBoxvNo2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A right-click opens the same journal browser as F1 and replaces the box text with the chosen
    ''' number.
    ''' </summary>
    Private Sub TBoxBankNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxvNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxvNo1.Text = FrmGLJurnalVch.FBrw("trno", TBoxvNo1.Text)
        End If
    End Sub

    ''' <summary>
    ''' Works like the first box's handler but does not copy anything on success. After a valid or
    ''' blank entry it moves focus to the Preview button.
    ''' </summary>
    Private Sub TBoxBankNo2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxvNo2.KeyUp

        If e.KeyCode = Keys.F1 Then
            TBoxvNo2.Text = FrmGLJurnalVch.FBrw("trno", TBoxvNo2.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxvNo2.Text.Trim <> "" Then
                If FTampil1(TBoxvNo2.Text) = False Then
                    ErrProv.SetError(TBoxvNo2, "No. Jurnal tidak ketemu")
                    TBoxvNo2.Text = ""
                    TBoxvNo2.Focus()
                    Exit Sub
                Else
                    ErrProv.SetError(TBoxvNo2, "")
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub

    Private Sub TBoxBankNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxvNo2.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxvNo2.Text = FrmGLJurnalVch.FBrw("trno", TBoxvNo2.Text)
        End If
    End Sub


#End Region

#Region "Function"
    ''' <summary>
    ''' Builds the voucher preview for journal types 1 and 3, and for type 2 when called with that
    ''' radio button checked. It validates the number range, reads detail lines joined to their
    ''' headers and account names, and fills dtjurvouc by column index. It then binds a new report
    ''' to the viewer.
    ''' </summary>
    Private Sub Printvoucher()

        Dim mycn As New MySqlConnection
        Dim mydr As MySqlDataReader
        Dim mySQL As String
        Dim mycomm As MySqlCommand
        Dim irno1 As Integer = 0
        Dim irno2 As Integer = 0
        Dim strprinted As String
        Dim kddep As String
        Dim jenisjvc As String
        Dim vouccode As String
        Dim myrpt As RptFrmGlJurnalVoucher

        ' A blank box leaves its bound at 0; non-numeric text stops the preview with an error on
        ' that box.
        If TBoxvNo1.Text.Trim <> "" AndAlso Not Integer.TryParse(TBoxvNo1.Text.Trim, irno1) Then
            ErrProv.SetError(TBoxvNo1, "No. Jurnal salah input")
            TBoxvNo1.Focus()
            Exit Sub
        End If
        If TBoxvNo2.Text.Trim <> "" AndAlso Not Integer.TryParse(TBoxvNo2.Text.Trim, irno2) Then
            ErrProv.SetError(TBoxvNo2, "No. Jurnal salah input")
            TBoxvNo2.Focus()
            Exit Sub
        End If

        ' The range must not run backwards. Example: first box 15 and second box 20 passes, while
        ' first 20 and second 15 fails. First 15 with the second blank also fails, because the
        ' blank second box counts as 0.
        If irno2 < irno1 Then
            ErrProv.SetError(TBoxvNo1, "No. Jurnal salah input")
            TBoxvNo1.Focus()
            Exit Sub
        End If
        ' Clears every error marker, including ones left by the Enter handlers, once the range is
        ' accepted.
        ErrProv.Clear()

        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)

        mySQL = ""

        Try
            mycn.Open()

            ' With both boxes blank there is no trno filter, so every journal of the checked type
            ' in the branch is read. The @trno1 and @trno2 parameters are still added below but
            ' are not referenced by that query.
            If TBoxvNo1.Text.Trim = "" And TBoxvNo2.Text.Trim = "" Then
                mySQL = "select a.trno,a.norek,a.kd_dep,a1.name,a.debet,a.kredit,a.noref,a.remarks,"
                mySQL = mySQL & "b.trdate, b.jenis_jurnal, b.no_bukti, b.kd_jurnal, b.remarks as ket1, b.debet as ttldebet, b.kredit as ttlkredit "
                ' The left join keeps detail lines whose account has no row in master_rek_sub2;
                ' their name comes back null and becomes an empty string below.
                mySQL = mySQL & "from `trdjvfa` a left join `master_rek_sub2` a1 on (a.`norek`=a1.`account`), trhjvfa b "
                mySQL = mySQL & "where a.trno=b.trno and a.branch=b.branch "
                ' Only the checked radio button adds a jenis_jurnal condition; if none is checked,
                ' every type is returned.
                If RBtnJns1.Checked Then
                    mySQL = mySQL & "and b.jenis_jurnal=1 "
                End If
                If RBtnJns2.Checked Then
                    mySQL = mySQL & "and b.jenis_jurnal=2 "
                End If
                If RBtnJns3.Checked Then
                    mySQL = mySQL & "and b.jenis_jurnal=3 "
                End If
                mySQL = mySQL & "and a.branch = @branch"
            Else

                mySQL = "select a.trno,a.norek,a.kd_dep,a1.name,a.debet,a.kredit,a.noref,a.remarks,"
                mySQL = mySQL & "b.trdate, b.jenis_jurnal, b.no_bukti, b.kd_jurnal, b.remarks as ket1, b.debet as ttldebet, b.kredit as ttlkredit "
                mySQL = mySQL & "from `trdjvfa` a left join `master_rek_sub2` a1 on (a.`norek`=a1.`account`), trhjvfa b "
                mySQL = mySQL & "where a.trno=b.trno and a.branch=b.branch "
                If RBtnJns1.Checked Then
                    mySQL = mySQL & "and b.jenis_jurnal=1 "
                End If
                If RBtnJns2.Checked Then
                    mySQL = mySQL & "and b.jenis_jurnal=2 "
                End If
                If RBtnJns3.Checked Then
                    mySQL = mySQL & "and b.jenis_jurnal=3 "
                End If
                mySQL = mySQL & "and a.branch = @branch and (a.`trno` between @trno1 and @trno2)"
            End If


            mycomm = New MySqlCommand(mySQL, mycn)
            mycomm.Parameters.AddWithValue("@branch", strgbra)
            mycomm.Parameters.AddWithValue("@trno1", irno1)
            mycomm.Parameters.AddWithValue("@trno2", irno2)
            mydr = mycomm.ExecuteReader

            ' The prefix is fetched once per preview and shared by every row's voucher number.
            vouccode = NorneMexTra1.F_formcode("JVC")

            ' Removes rows from the previous preview so results never pile up across runs.
            DSGl1.Tables("dtjurvouc").Rows.Clear()
            While mydr.Read
                Dim nr1 As DataRow = DSGl1.Tables("dtjurvouc").NewRow()
                nr1(13) = IIf(IsDBNull(mydr("trno")) = True, 0, mydr("trno"))
                kddep = IIf(IsDBNull(mydr("kd_dep")) = True, "", mydr("kd_dep"))
                jenisjvc = IIf(IsDBNull(mydr("jenis_jurnal")) = True, "", mydr("jenis_jurnal"))
                ' Turns the numeric type into its label and builds the voucher number as prefix,
                ' dot and trno. For example, trno 42 gives prefix followed by ".42". Types other
                ' than 1, 2 or 3 keep their raw value and leave column 0 unset.
                Select Case jenisjvc
                Case "1"
                        jenisjvc = "Pembelian"
                        nr1(0) = vouccode & "." & nr1(13)
                Case "2"
                        jenisjvc = "Penyesuaian"
                        nr1(0) = vouccode & "." & nr1(13)
                Case "3"
                        jenisjvc = "Penjualan"
                        nr1(0) = vouccode & "." & nr1(13)

                End Select
                ' Uses the first department whose code matches and replaces the code with that
                ' department's name. If none matches, the raw code is kept.
                Dim drow() As DataRow = Dtdep.Select("code='" & kddep & "'", "code")
                Dim dr As DataRow
                Dim i As Integer
                For i = 0 To drow.Length - 1
                    dr = drow(i)
                    kddep = dr(1)
                    Exit For
                Next

                nr1(1) = IIf(IsDBNull(mydr("norek")) = True, "", mydr("norek"))
                ' Splits the account number into 3-3-2-4 groups. For example, "1234567890AB"
                ' becomes "123-456-78-90AB"; shorter values just get shorter or empty trailing
                ' groups.
                nr1(1) = Strings.Left(nr1(1), 3) & "-" & Mid(nr1(1), 4, 3) & "-" & Mid(nr1(1), 7, 2) & "-" & Mid(nr1(1), 9, 4)
                nr1(2) = IIf(IsDBNull(mydr("debet")) = True, 0, mydr("debet"))
                nr1(3) = IIf(IsDBNull(mydr("kredit")) = True, 0, mydr("kredit"))
                ' Credit lines get five leading spaces on the account name so credits appear
                ' indented under debits on the voucher.
                If nr1(3) > 0 Then

                    nr1(6) = Space(5) & IIf(IsDBNull(mydr("name")) = True, "", mydr("name"))
                Else

                    nr1(6) = IIf(IsDBNull(mydr("name")) = True, "", mydr("name"))
                End If

                nr1(4) = IIf(IsDBNull(mydr("noref")) = True, "", mydr("noref"))
                nr1(5) = IIf(IsDBNull(mydr("remarks")) = True, "", mydr("remarks"))
                nr1(7) = mydr("trdate")
                nr1(8) = jenisjvc
                nr1(9) = IIf(IsDBNull(mydr("no_bukti")) = True, "", mydr("no_bukti"))
                nr1(10) = IIf(IsDBNull(mydr("kd_jurnal")) = True, "", mydr("kd_jurnal"))
                nr1(11) = IIf(IsDBNull(mydr("ket1")) = True, "", mydr("ket1"))
                nr1(12) = kddep


                DSGl1.Tables("dtjurvouc").Rows.Add(nr1)
            End While
            mydr.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
            mycn.Close()
            ' On failure the viewer's current report is disposed and detached, so a stale or
            ' half-filled report is never left on screen.
            If CRptV.ReportSource IsNot Nothing AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        mycn.Close()

        myrpt = New RptFrmGlJurnalVoucher
        ' Footer text is user name, date as yyyyMMdd and time as HHmmss, separated by backslashes.
        ' Each month, day and time part is left-padded to two digits, so hour 7 prints as 07.
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & CStr(Now.Year) & Strings.Right("00" & CStr(Now.Month), 2) & Strings.Right("00" & CStr(Now.Day), 2) & "\" & Strings.Right("00" & CStr(Now.TimeOfDay.Hours), 2) & Strings.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) & Strings.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)
        myrpt.SetDataSource(DSGl1)

        myrpt.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' The previous report object is disposed before being replaced, so repeated previews do
        ' not keep old report engines open.
        If CRptV.ReportSource IsNot myrpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = myrpt

        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Builds the preview for adjustment journals only: the query is fixed to jenis_jurnal 2
    ''' whatever radio button is checked. It fills dtjurvouc with its own column layout, looks up
    ''' department and account names, and binds the report the same way Printvoucher does.
    ''' </summary>
    Private Sub Printpenyesuaian()

        Dim mycn As New MySqlConnection
        Dim mydr As MySqlDataReader
        Dim mySQL As String
        Dim mycomm As MySqlCommand
        Dim irno1 As Integer = 0
        Dim irno2 As Integer = 0
        Dim strprinted As String
        Dim kddep As String
        Dim jenisjvc As String
        Dim myrpt As RptFrmGlJurnalVoucher
        Dim debet, kredit, ttldebet, ttlkredit As Decimal
        Dim noref, remk, norek As String
        Dim noaccount As String
        Dim tr_date As Date
        Dim no_bukti, kd_jurnal, ket1 As String
        Dim branch As String
        Dim drow, drow1 As DataRow
        If TBoxvNo1.Text.Trim <> "" AndAlso Not Integer.TryParse(TBoxvNo1.Text.Trim, irno1) Then
            ErrProv.SetError(TBoxvNo1, "No. Jurnal salah input")
            TBoxvNo1.Focus()
            Exit Sub
        End If
        If TBoxvNo2.Text.Trim <> "" AndAlso Not Integer.TryParse(TBoxvNo2.Text.Trim, irno2) Then
            ErrProv.SetError(TBoxvNo2, "No. Jurnal salah input")
            TBoxvNo2.Focus()
            Exit Sub
        End If

        If irno2 < irno1 Then
            ErrProv.SetError(TBoxvNo1, "No. Jurnal salah input")
            TBoxvNo1.Focus()
            Exit Sub
        End If
        ErrProv.Clear()


        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)

        mySQL = ""

        Try
            mycn.Open()

            ' Same range rule as Printvoucher. Blank boxes drop the trno filter; otherwise rows
            ' between the two numbers are read, inclusive on both ends.
            If TBoxvNo1.Text.Trim = "" And TBoxvNo2.Text.Trim = "" Then
                mySQL = "select a.trno,a.norek,a.kd_dep,a.debet,a.kredit,a.noref,a.remarks,"
                mySQL = mySQL & "b.trdate, b.jenis_jurnal, b.no_bukti, b.kd_jurnal, b.remarks as ket1, b.debet as ttldebet, b.kredit as ttlkredit "
                mySQL = mySQL & "from `trdjvfa` a, trhjvfa b "
                mySQL = mySQL & "where a.trno=b.trno and a.branch=b.branch "
                mySQL = mySQL & "and b.jenis_jurnal=2 and a.branch = @branch"
            Else

                mySQL = "select a.trno,a.norek,a.kd_dep,a.debet,a.kredit,a.noref,a.remarks,"
                mySQL = mySQL & "b.trdate, b.jenis_jurnal, b.no_bukti, b.kd_jurnal, b.remarks as ket1, b.debet as ttldebet, b.kredit as ttlkredit "
                mySQL = mySQL & "from `trdjvfa` a, trhjvfa b "
                mySQL = mySQL & "where a.trno=b.trno and a.branch=b.branch "
                mySQL = mySQL & "and b.jenis_jurnal=2 and a.branch = @branch and (a.`trno` between @trno1 and @trno2)"
            End If

            mycomm = New MySqlCommand(mySQL, mycn)
            mycomm.Parameters.AddWithValue("@branch", strgbra)
            mycomm.Parameters.AddWithValue("@trno1", irno1)
            mycomm.Parameters.AddWithValue("@trno2", irno2)
            mydr = mycomm.ExecuteReader
            ' Empties the table before refilling so only this run's lines reach the report.
            DSGl1.Tables("dtjurvouc").Clear()
            While mydr.Read

                branch = IIf(IsDBNull(mydr("trno")) = True, "", mydr("trno"))
                norek = IIf(IsDBNull(mydr("norek")) = True, "", mydr("norek"))
                kddep = IIf(IsDBNull(mydr("kd_dep")) = True, "", mydr("kd_dep"))
                debet = IIf(IsDBNull(mydr("debet")) = True, "", mydr("debet"))
                kredit = IIf(IsDBNull(mydr("kredit")) = True, "", mydr("kredit"))
                noref = IIf(IsDBNull(mydr("noref")) = True, "", mydr("noref"))
                remk = IIf(IsDBNull(mydr("remarks")) = True, "", mydr("remarks"))
                noaccount = IIf(IsDBNull(mydr("norek")) = True, "", mydr("norek"))
                tr_date = mydr("trdate")
                jenisjvc = IIf(IsDBNull(mydr("jenis_jurnal")) = True, "", mydr("jenis_jurnal"))
                Select Case jenisjvc
                    Case "1"
                        jenisjvc = "Pembelian"
                    Case "2"
                        jenisjvc = "Penyesuaian"
                    Case "3"
                        jenisjvc = "Penjualan"
                End Select
                no_bukti = IIf(IsDBNull(mydr("no_bukti")) = True, "", mydr("no_bukti"))
                kd_jurnal = IIf(IsDBNull(mydr("kd_jurnal")) = True, "", mydr("kd_jurnal"))
                ket1 = IIf(IsDBNull(mydr("ket1")) = True, "", mydr("ket1"))
                ttldebet = IIf(IsDBNull(mydr("ttldebet")) = True, "", mydr("ttldebet"))
                ttlkredit = IIf(IsDBNull(mydr("ttlkredit")) = True, "", mydr("ttlkredit"))

                Dim drow2() As DataRow = Dtdep.Select("code='" & kddep & "'", "code")
                Dim i As Integer
                For i = 0 To drow2.Length - 1
                    drow = drow2(i)
                    kddep = drow(1)
                    Exit For
                Next

                ' Looks the account up in Dtrek and replaces the number with the second column of
                ' the first match. If nothing matches, the raw account number is used as the
                ' display name.
                Dim drow1a() As DataRow = Dtrek.Select("account='" & noaccount & "'", "account")
                Dim ia As Integer
                For ia = 0 To drow1a.Length - 1
                    drow1 = drow1a(ia)
                    noaccount = drow1(1)
                    Exit For
                Next

                Dim nr1 As DataRow = DSGl1.Tables("dtjurvouc").NewRow()
                nr1(0) = branch
                nr1(1) = norek
                nr1(2) = kddep
                nr1(3) = debet
                ' Lines with a zero debit are taken as credit lines, and their account text is
                ' indented by five spaces.
                If nr1(3) = 0 Then
                    nr1(7) = Space(5) & noaccount
                Else
                    nr1(7) = noaccount
                End If
                nr1(4) = kredit
                nr1(5) = noref
                nr1(6) = remk
                nr1(8) = tr_date
                nr1(9) = jenisjvc
                nr1(10) = no_bukti
                nr1(11) = kd_jurnal
                nr1(12) = ket1
                nr1(13) = ttldebet
                nr1(14) = ttlkredit

                DSGl1.Tables("dtjurvouc").Rows.Add(nr1)
            End While
            mydr.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
            mycn.Close()
            If CRptV.ReportSource IsNot Nothing AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        mycn.Close()

        myrpt = New RptFrmGlJurnalVoucher
        ' Builds the same backslash-separated user, date and time footer as Printvoucher.
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & CStr(Now.Year) & Strings.Right("00" & CStr(Now.Month), 2) & Strings.Right("00" & CStr(Now.Day), 2) & "\" & Strings.Right("00" & CStr(Now.TimeOfDay.Hours), 2) & Strings.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) & Strings.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)

        myrpt.SetDataSource(DSGl1)

        myrpt.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' Releases the previous report before the new one is assigned to the viewer.
        If CRptV.ReportSource IsNot myrpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = myrpt

        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
#End Region


    ''' <summary>
    ''' The checked journal type picks the builder: types 1 and 3 use Printvoucher and type 2 uses
    ''' Printpenyesuaian. Both checks are tested separately, so with none checked nothing is shown.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        If RBtnJns1.Checked = True Or RBtnJns3.Checked = True Then
            Printvoucher()
        End If
        If RBtnJns2.Checked = True Then
            Printpenyesuaian()
        End If

    End Sub
End Class
