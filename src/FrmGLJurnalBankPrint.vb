' Lets the user pick a range of bank journal numbers and an optional journal type, then fills the
' dtjurbank table of DSGl1 and shows it in a Crystal Reports viewer. Load first fills Dtdep with
' department codes and names. Enter in either box checks the typed number against trhjbfa for the
' current branch through FTampil1. Printmasuk then reads the detail lines joined with their header
' and account name, swaps each department code for its name from Dtdep, and binds a new report to
' CRptV. The public intfprint decides whether the viewer offers printing and export; the form
' never assigns it itself.
Imports MySql.Data.MySqlClient

Public Class FrmGLJurnalBankPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra

    Dim DsLapJb As New DataSet

    Dim Dtrek As New DataTable
    ''' <summary>
    ''' Holds department code and name as untyped columns "code" and "nama"; filled once in Load and
    ''' searched by Printmasuk, so department names only appear if Load read them successfully.
    ''' </summary>
    Dim Dtdep As New DataTable

    Dim mycn As New MySqlConnection

    Dim myCommand As MySqlCommand
    Dim mySQL As String

    ''' <summary>
    ''' A value of 1 shows the viewer's print and export buttons; any other value, including the
    ''' default 0, hides them.
    ''' </summary>
    Public intfprint As Integer
    Public strcd As String
    Public strnm As String
    ''' <summary>
    ''' Printmasuk clears and refills its dtjurbank table on each preview, and the report is bound
    ''' to this whole dataset.
    ''' </summary>
    Public DSGl1 As New DSGLTrx

    ''' <summary>
    ''' Activated fires every time the form regains focus, so the cursor returns to the first
    ''' journal box each time.
    ''' </summary>
    Private Sub FrmGLJurnalBankPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxBankNo1.Focus()
    End Sub

    Private Sub FrmGLJurnalBankPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MDIWidth As Integer
        ' The form must be shown as an MDI child of FrmMain, since the width is read through this
        ' cast.
        MDIWidth = CType(Me.MdiParent, FrmMain).Width
        ' The width is capped at 900, e.g. a 1200-wide parent gives 900 x 504 and an 800-wide
        ' parent gives 800 x 504.
        If MDIWidth >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MDIWidth, 504)
        End If

        TTips.SetToolTip(TBoxBankNo1, "<INPUT NO. Jurnal> untuk panggil Data yang sudah ada" & vbCrLf & _
                                    "<RightMouse> OR <F1> Daftar No. Jurnal ")
        TTips.SetToolTip(TBoxBankNo2, "<INPUT NO. Jurnal> untuk panggil Data yang sudah ada" & vbCrLf & _
                                    "<RightMouse> OR <F1> Daftar No. Jurnal ")

        Dim DC01 As New DataColumn
        Dim DC02 As New DataColumn
        DC01.ColumnName = "code" : DC02.ColumnName = "nama"
        Dtdep.Columns.Add(DC01) : Dtdep.Columns.Add(DC02)

        Dim dr As DataRow
        Dim myRead As MySqlDataReader

        ' On a database error the message is shown and Dtdep keeps whatever rows were read; the
        ' connection is closed afterwards in both cases.
        mycn = NorneMex1.F_con(strSvr, strusr, strpass, StrdbGL)
        Try
            mycn.Open()

            mySQL = "select distinct `code`,`name` from `master_department` order by `code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myRead = myCommand.ExecuteReader()
            While myRead.Read()
                dr = Dtdep.NewRow
                ' Nulls become empty strings, so the later Select on code compares strings only.
                dr(0) = IIf(IsDBNull(myRead.Item("code")), "", myRead.Item("code"))
                dr(1) = IIf(IsDBNull(myRead.Item("name")), "", myRead.Item("name"))
                Dtdep.Rows.Add(dr)
            End While
            myRead.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        mycn.Close()

    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' A height of 30 is the collapsed state; the viewer's top padding follows it (130
        ' expanded, 44 collapsed) so the report stays below the group box.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"

            Me.CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns True only when at least one trhjbfa header with this trno exists in the current
    ''' branch; on any database error the message is shown and the result stays False, so the number
    ''' is treated as not found.
    ''' </summary>
    Private Function FTampil1(ByVal strjbno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim cn1 As New MySqlConnection
        cn1 = NorneMex1.F_con(strSvr, strusr, strpass, StrdbGL)
        Dim myRead As MySqlDataReader
        Dim SQL As String
        Dim qstr As String = ""
        Dim intrw As Integer = 0
        FTampil1 = False
        SQL = "select count(`trno`) as jlh from trhjbfa where `branch`=@branch and `trno` =@trno"
        Try
            cn1.Open()
            Dim comd As New MySqlCommand(SQL, cn1)
            comd.Parameters.AddWithValue("@branch", strgbra)
            comd.Parameters.AddWithValue("@trno", strjbno)
            myRead = comd.ExecuteReader()
            While myRead.Read()
                ' The count query yields one row, so the loop only reads that single value.
                intrw = IIf(IsDBNull(myRead.Item("jlh")), 0, myRead.Item("jlh"))
            End While
            myRead.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        cn1.Close()
        If intrw > 0 Then
            FTampil1 = True
        End If
        Me.Cursor = Cursors.Default
    End Function


    Private Sub TBoxBankNo1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxBankNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxBankNo1.Text = FrmGLJurnalBank.FBrw("trno", TBoxBankNo1.Text)
        End If

        ' A blank box skips the check and moves on; an unknown number is flagged, cleared and
        ' keeps focus; a known number is copied into the second box, so a single journal becomes
        ' the default range.
        If e.KeyCode = Keys.Enter Then
            If TBoxBankNo1.Text.Trim <> "" Then
                If FTampil1(TBoxBankNo1.Text) = False Then
                    ErrProv.SetError(TBoxBankNo1, "No. Jurnal Bank tidak ketemu")
                    TBoxBankNo1.Text = "" : TBoxBankNo1.Focus() : Exit Sub
                Else
                    ErrProv.SetError(TBoxBankNo1, "")
                    TBoxBankNo2.Text = TBoxBankNo1.Text
                End If
            End If
            TBoxBankNo2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Right-click opens the same lookup as F1, and its return value replaces the box text.
    ''' </summary>
    Private Sub TBoxBankNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxBankNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxBankNo1.Text = FrmGLJurnalBank.FBrw("trno", TBoxBankNo1.Text)
        End If
    End Sub

    Private Sub TBoxBankNo2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxBankNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxBankNo2.Text = FrmGLJurnalBank.FBrw("trno", TBoxBankNo2.Text)
        End If

        ' Same check as the first box, but nothing is copied and focus moves on to the preview
        ' button.
        If e.KeyCode = Keys.Enter Then
            If TBoxBankNo2.Text.Trim <> "" Then
                If FTampil1(TBoxBankNo2.Text) = False Then
                    ErrProv.SetError(TBoxBankNo2, "No. Jurnal Bank tidak ketemu")
                    TBoxBankNo2.Text = "" : TBoxBankNo2.Focus() : Exit Sub
                Else
                    ErrProv.SetError(TBoxBankNo2, "")
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub

    Private Sub TBoxBankNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxBankNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxBankNo2.Text = FrmGLJurnalBank.FBrw("trno", TBoxBankNo2.Text)
        End If
    End Sub


    ''' <summary>
    ''' Validates both boxes, queries detail lines with their header, fills dtjurbank and binds a
    ''' fresh report to the viewer.
    ''' </summary>
    Private Sub Printmasuk()
        Dim cn1 As New MySqlConnection
        Dim int_bk1 As Integer = 0, int_bk2 As Integer = 0

        ' Empty boxes stay 0, and text that is not a whole number is rejected.
        If TBoxBankNo1.Text.Trim <> "" AndAlso Not Integer.TryParse(TBoxBankNo1.Text.Trim, int_bk1) Then
            ErrProv.SetError(TBoxBankNo1, "No. Jurnal salah input")
            TBoxBankNo1.Focus() : Exit Sub
        End If
        If TBoxBankNo2.Text.Trim <> "" AndAlso Not Integer.TryParse(TBoxBankNo2.Text.Trim, int_bk2) Then
            ErrProv.SetError(TBoxBankNo2, "No. Jurnal salah input")
            TBoxBankNo2.Focus() : Exit Sub
        End If

        ' Because a blank box stays 0, filling only the first box (e.g. 5) gives 0 < 5 and is
        ' rejected, while filling only the second (e.g. 7) gives the range 0 to 7; both blank
        ' gives 0 and 0, which passes.
        If int_bk2 < int_bk1 Then
            ErrProv.SetError(TBoxBankNo1, "No. Jurnal salah input")
            TBoxBankNo1.Focus() : Exit Sub
        End If
        ErrProv.Clear()

        Me.Cursor = Cursors.WaitCursor

        Dim strSQL As String = "", strSQLprint As String = ""

        cn1 = NorneMex1.F_con(strSvr, strusr, strpass, StrdbGL)
        Try
            cn1.Open()
            ' With both boxes blank every journal of the branch is read; the trno parameters are
            ' still added below, but this query does not reference them.
            If TBoxBankNo1.Text.Trim = "" And TBoxBankNo2.Text.Trim = "" Then
                strSQL = "select distinct a.`trno`,a.`norek`,a1.name,a.`kd_dep`,a.`jumlah`,a.`noref`,a.`Remarks`,a.`line`, "
                strSQL += "b.trdate,b.jenis_jurnal,b.no_bukti,b.remarks as ket1,b.nocek,b.nocek_siapa,b.total "
                strSQL += "from `trdjbfa` a left join `master_rek_sub2` a1 on (a.`norek`=a1.`account`) ,`trhjbfa` b where a.`trno`=b.trno and a.branch=b.branch "
                ' RBtnJns1 keeps type 1 and RBtnJns2 keeps type 2; if neither is checked, no type
                ' filter is added and both types are read.
                If RBtnJns1.Checked = True Then
                    strSQL += "and b.jenis_jurnal=1 "
                End If
                If RBtnJns2.Checked = True Then
                    strSQL += "and b.jenis_jurnal=2 "
                End If
                strSQL += "and a.branch = @branch"
            Else
                strSQL = "select distinct a.`trno`,a.`norek`,a1.name,a.`kd_dep`,a.`jumlah`,a.`noref`,a.`Remarks`,a.`line`, "
                strSQL += "b.trdate,b.jenis_jurnal,b.no_bukti,b.remarks as ket1,b.nocek,b.nocek_siapa,b.total "
                strSQL += "from `trdjbfa` a left join `master_rek_sub2` a1 on (a.`norek`=a1.`account`),`trhjbfa` b where a.`trno`=b.trno and a.branch=b.branch "
                If RBtnJns1.Checked = True Then
                    strSQL += "and b.jenis_jurnal=1 "
                End If
                If RBtnJns2.Checked = True Then
                    strSQL += "and b.jenis_jurnal=2 "
                End If
                ' BETWEEN is inclusive, so the range 3 to 5 reads journals 3, 4 and 5.
                strSQL += "and a.branch = @branch and (a.`trno` between @trno1 and @trno2)"
            End If
            Dim comd As New MySqlCommand(strSQL, cn1)
            comd.Parameters.AddWithValue("@branch", strgbra)
            comd.Parameters.AddWithValue("@trno1", int_bk1)
            comd.Parameters.AddWithValue("@trno2", int_bk2)
            Dim myRead As MySqlDataReader = comd.ExecuteReader()

            ' strunit becomes the prefix of the displayed journal number for each line.
            Dim strunit As String = NorneMexTra1.F_formcode("JBK")
            Dim drdetail As DataRow

            Dim strjenis As String
            Dim strdep As String

            ' Clearing first keeps rows from an earlier preview from piling up in the report.
            DSGl1.Tables("dtjurbank").Rows.Clear()
            While myRead.Read
                drdetail = DSGl1.Tables("dtjurbank").NewRow

                strjenis = IIf(IsDBNull(myRead.Item("jenis_jurnal")), "", myRead.Item("jenis_jurnal"))
                strdep = IIf(IsDBNull(myRead.Item("kd_dep")), "", myRead.Item("kd_dep"))

                ' Column 13 keeps the raw trno, 0 when null, and is used to build the displayed
                ' number.
                drdetail.Item(13) = IIf(IsDBNull(myRead.Item("trno")), 0, myRead.Item("trno"))
                ' Type 1 shows "Masuk" and type 2 "Keluar", each with number strunit & "." & trno;
                ' any other value keeps its raw text and leaves column 0 unset.
                Select Case strjenis
                    Case "1"
                        strjenis = "Masuk"
                        drdetail.Item(0) = strunit & "." & drdetail.Item(13)
                    Case "2"
                        strjenis = "Keluar"
                        drdetail.Item(0) = strunit & "." & drdetail.Item(13)
                End Select
                ' The first matching department supplies its name; with no match strdep stays the
                ' raw code.
                For Each row As DataRow In Dtdep.Select("code='" & strdep & "'", "code")
                    strdep = row(1)
                    Exit For
                Next
                drdetail.Item(1) = IIf(IsDBNull(myRead.Item("norek")), "", myRead.Item("norek"))
                ' The account is split into 3-3-2-4 groups, e.g. "110101010001" becomes
                ' "110-101-01-0001"; shorter values give short or empty groups, e.g. "1101"
                ' becomes "110-1--".
                drdetail.Item(1) = Strings.Left(drdetail.Item(1), 3) & "-" & Mid(drdetail.Item(1), 4, 3) & "-" & Mid(drdetail.Item(1), 7, 2) & "-" & Mid(drdetail.Item(1), 9, 4)
                drdetail.Item(2) = IIf(IsDBNull(myRead.Item("jumlah")), "", myRead.Item("jumlah"))
                drdetail.Item(3) = IIf(IsDBNull(myRead.Item("noref")), "", myRead.Item("noref"))
                drdetail.Item(4) = IIf(IsDBNull(myRead.Item("remarks")), "", myRead.Item("remarks"))
                drdetail.Item(5) = IIf(IsDBNull(myRead.Item("name")), "", myRead.Item("name"))
                ' trdate is copied as read, without a null check.
                drdetail.Item(6) = myRead.Item("trdate")
                drdetail.Item(7) = strjenis

                drdetail.Item(8) = IIf(IsDBNull(myRead.Item("no_bukti")), "", myRead.Item("no_bukti"))
                drdetail.Item(9) = IIf(IsDBNull(myRead.Item("ket1")), "", myRead.Item("ket1"))
                drdetail.Item(10) = IIf(IsDBNull(myRead.Item("nocek")), "", myRead.Item("nocek"))
                drdetail.Item(11) = IIf(IsDBNull(myRead.Item("nocek_siapa")), "", myRead.Item("nocek_siapa"))
                ' Holds the department name when found, otherwise the code.
                drdetail.Item(12) = strdep
                DSGl1.Tables("dtjurbank").Rows.Add(drdetail)
            End While
            myRead.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
            cn1.Close()
            If CRptV.ReportSource IsNot Nothing AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        cn1.Close()

        ' A new report object is created for every preview.
        Dim clReport As New RptFrmGlJurnalBK
        ' Month, day, hours, minutes and seconds are padded to two digits, so 09:05:03 appears
        ' as "090503".
        strSQLprint = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & _
                        "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        clReport.SetDataSource(DSGl1)

        clReport.SetParameterValue("strprinted", strSQLprint)

        Me.CRptV.Visible = True
        ' The previous report is disposed before being replaced, unless it is the same object.
        If Me.CRptV.ReportSource IsNot clReport AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = clReport
        If intfprint = 1 Then
            Me.CRptV.ShowPrintButton = True
            Me.CRptV.ShowExportButton = True
        Else
            Me.CRptV.ShowPrintButton = False
            Me.CRptV.ShowExportButton = False
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' The preview button only runs Printmasuk, which does all validation and loading.
        Printmasuk()
    End Sub
End Class
