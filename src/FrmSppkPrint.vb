' Prints a range of SPPK records for the current branch in a report viewer. On load the form fills
' three name/code lookup tables from the department, jabatan and sekolah master tables. The two
' number boxes let the user browse for or check an SPPK number, and Enter on a found first number
' copies it into the second box. Preview reads header and detail rows between the two numbers,
' swaps codes for names through the lookup tables, and binds the rows to RptFrmSPPK. The lookup
' tables are filled only in Load, so Preview depends on Load having run first.
Imports MySql.Data.MySqlClient

Public Class FrmSppkPrint
    ''' <summary>
    ''' NorneMex1 supplies every connection through F_con. The database name passed to it picks the
    ''' target: StrdbMain for departments, StrdbPersonalia for everything else.
    ''' </summary>
    Dim NorneMex1 As New NorneMex, NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' strpes is the error text shown when the range is reversed. strcons is the prefix put in
    ''' front of each printed SPPK number.
    ''' </summary>
    Public strpes, strcons As String
    ''' <summary>
    ''' Only the value 1 shows the viewer's print button. Any other value hides it.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Each lookup table holds the name in column 0 and the code in column 1. Preview depends on
    ''' that order when it turns codes into names.
    ''' </summary>
    Dim DtDep As New DataTable, DtJab As New DataTable, DtPend As New DataTable

    Private Sub FrmSPPKPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, so returning to the form always puts the cursor back in the
        ' start-number box.
        TBoxSPPKNo1.Focus()
    End Sub

    Private Sub FrmSPPKPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form must be opened as an MDI child of FrmMain. Without that parent, frmMain is
        ' Nothing and reading Width throws.
        Dim frmMain As FrmMain = CType(Me.MdiParent, FrmMain)
        ' The width is capped at 900, or at the parent's width if the parent is narrower. The
        ' height stays fixed at 504.
        If frmMain.Width >= 900 Then
            Size = New Size(900, 504)
        Else
            Size = New Size(frmMain.Width, 504)
        End If

        TTips.SetToolTip(Me.TBoxSPPKNo1, "<INPUT NO. SPPK> untuk panggil SPPK yang sudah ada" + vbCrLf + _
                                  "<RightMouse> OR <F1> Daftar No. SPPK ")
        TTips.SetToolTip(Me.TBoxSPPKNo2, "<INPUT NO. SPPK> untuk panggil SPPK yang sudah ada" + vbCrLf + _
                                  "<RightMouse> OR <F1> Daftar No. SPPK ")

        Dim dCode As New DataColumn, dName As New DataColumn
        Dim dName_dep As New DataColumn, dCode_dep As New DataColumn
        Dim dCode_jab As New DataColumn, dName_jab As New DataColumn
        Dim dCode_pendd As New DataColumn, dName_pendd As New DataColumn
        dCode.Caption = "Kode"
        dName.Caption = "Nama Cabang"
        ' Columns are added name first, then code, which gives the index 0 = name, 1 = code layout
        ' used by Preview.
        DtDep.Columns.Add(dName_dep)
        DtDep.Columns.Add(dCode_dep)
        DtJab.Columns.Add(dName_jab)
        DtJab.Columns.Add(dCode_jab)
        DtPend.Columns.Add(dName_pendd)
        DtPend.Columns.Add(dCode_pendd)

        Dim NorneMexTraLoad As New ObteNiaTra
        Dim conn As New MySqlConnection, cmd As MySqlCommand
        Dim Str As String, Dr As MySqlDataReader
        Dim ColName, ColCode, ColName_pend, ColCode_pend, ColName_jab, ColCode_jab As String
        Dim Ro1 As DataRow
        ' Department names come from the main database, while jabatan and sekolah come from the
        ' personalia database below, so two separate connections are opened.
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            conn.Open()
            Str = "select name, code from master_department order by name"
            cmd = New MySqlCommand(Str, conn)
            Dr = cmd.ExecuteReader
            While Dr.Read()
                ' A NULL code or name is stored as an empty string, so lookups never meet DBNull.
                ColCode = IIf(IsDBNull(Dr!code) = True, "", Dr!code)
                ColName = IIf(IsDBNull(Dr!name) = True, "", Dr!name)
                Ro1 = DtDep.NewRow
                Ro1.Item(0) = ColName
                Ro1.Item(1) = ColCode
                DtDep.Rows.Add(Ro1)
            End While
            Dr.Close()
        Catch ex As Exception
            ' A failure shows its message but does not stop loading. The table may be left partly
            ' filled, and codes that are missing from it print as raw codes.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        conn.Close()


        Dim Ro2 As DataRow
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            conn.Open()
            Str = "select name, code from master_jabatan order by name"
            cmd = New MySqlCommand(Str, conn)
            Dr = cmd.ExecuteReader
            While Dr.Read()
                ColCode_jab = IIf(IsDBNull(Dr!code) = True, "", Dr!code)
                ColName_jab = IIf(IsDBNull(Dr!name) = True, "", Dr!name)
                Ro2 = DtJab.NewRow
                Ro2.Item(0) = ColName_jab
                Ro2.Item(1) = ColCode_jab
                DtJab.Rows.Add(Ro2)
            End While
            Dr.Close()
            ' Both jabatan and sekolah are read over the same open connection. The first reader
            ' must be closed before the second ExecuteReader can run.
            Str = "select name, code from master_sekolah order by name"
            cmd = New MySqlCommand(Str, conn)
            Dr = cmd.ExecuteReader
            While Dr.Read()
                ColCode_pend = IIf(IsDBNull(Dr!code) = True, "", Dr!code)
                ColName_pend = IIf(IsDBNull(Dr!name) = True, "", Dr!name)
                Ro2 = DtPend.NewRow
                Ro2.Item(0) = ColName_pend
                Ro2.Item(1) = ColCode_pend
                DtPend.Rows.Add(Ro2)
            End While
            Dr.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        conn.Close()
    End Sub

    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' A height of exactly 30 counts as collapsed, and any other height collapses the box. The
        ' viewer's top padding (130 or 44) follows the height so the report stays below the group
        ' box.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Me.Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Me.Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub TBoxSPPKNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxSPPKNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' FrmSppk.FBrw gets the current text, and its return value replaces the box contents.
            TBoxSPPKNo1.Text = FrmSppk.FBrw("trno", TBoxSPPKNo1.Text)
        End If
    End Sub

    Private Sub TBoxSPPKNo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSPPKNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxSPPKNo1.Text = FrmSppk.FBrw("trno", TBoxSPPKNo1.Text)
        End If

        If e.KeyCode = Keys.Enter Then
            ' Enter on an empty box skips validation and simply moves to the end box, which allows
            ' an open-ended print.
            If TBoxSPPKNo1.Text.Trim <> "" Then
                If Not FTampil1(TBoxSPPKNo1.Text) Then
                    ' When the number is not found, the box is cleared and focus stays here, so
                    ' focus never reaches the second box.
                    ErrProv.SetError(TBoxSPPKNo1, "No. SPPK tidak ketemu")
                    TBoxSPPKNo1.Text = ""
                    TBoxSPPKNo1.Focus()
                    Exit Sub
                Else
                    ' A valid start number is copied as the default end number, so pressing Enter
                    ' twice prints a single SPPK.
                    TBoxSPPKNo2.Text = TBoxSPPKNo1.Text
                End If
            End If
            TBoxSPPKNo2.Focus()
        End If
    End Sub

    Private Sub TBoxSPPKNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxSPPKNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxSPPKNo2.Text = FrmSppk.FBrw("trno", TBoxSPPKNo2.Text)
        End If
    End Sub

    Private Sub TBoxSPPKNo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSPPKNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxSPPKNo2.Text = FrmSppk.FBrw("trno", TBoxSPPKNo2.Text)
        End If

        If e.KeyCode = Keys.Enter Then
            If TBoxSPPKNo2.Text.Trim <> "" Then
                ' Same existence check as the start box. On success focus moves to Preview.
                If Not FTampil1(TBoxSPPKNo2.Text) Then
                    ErrProv.SetError(TBoxSPPKNo2, "No. SPPK tidak ketemu")
                    TBoxSPPKNo2.Text = ""
                    TBoxSPPKNo2.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when at least one trhSPPKfa header exists for this number in branch
    ''' strgbra. For example, a count of 1 gives True and a count of 0 gives False.
    ''' </summary>
    Private Function FTampil1(ByVal strSPPKno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim conn As New MySqlConnection, Dr As MySqlDataReader
        Dim str As String, n As Integer
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        FTampil1 = False
        str = "select count(`trno`) as jlh from trhSPPKfa where `branch`=@branch and `trno` =@trno"
        n = 0
        Try
            conn.Open()
            Dim cmd As New MySqlCommand(str, conn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@trno", strSPPKno)
            Dr = cmd.ExecuteReader
            While Dr.Read
                ' COUNT returns one row. A NULL count is treated as 0.
                n = IIf(IsDBNull(Dr!jlh) = True, 0, Dr!jlh)
            End While
            Dr.Close()
        Catch ex As Exception
            ' On a database error the message is shown and n stays 0, so the number is reported as
            ' not found.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        conn.Close()
        If n > 0 Then
            FTampil1 = True
        End If
        Me.Cursor = Cursors.Default
    End Function


    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' The values are compared as numbers. Both boxes empty passes, but an empty end with a filled
        ' start is rejected.
        If Val(TBoxSPPKNo2.Text.Trim) < Val(TBoxSPPKNo1.Text.Trim) Then
            ErrProv.SetError(TBoxSPPKNo1, strpes)
            TBoxSPPKNo1.Focus()
            Exit Sub
        End If
        Dim conn As New MySqlConnection, Dr As MySqlDataReader, str As String, cmd As MySqlCommand
        Dim DS As New DSPersonalia, Ro As DataRow
        Me.Cursor = Cursors.WaitCursor
        Dim KodeCab As String, KodeCol, KodeColAsli As String, TglSPPK As Date
        Dim JlhKar As Integer, KetSPPK As String, NoSPPK As Integer, KetKar As String
        Dim PendKar As String, JabKar As String, strprinted As String
        Dim RoDep, Ro7, RoJab As DataRow
        str = ""
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            conn.Open()
            ' If either box is empty, every SPPK in the branch is printed. The BETWEEN range is
            ' used only when both boxes are filled, and BETWEEN includes both end numbers.
            If TBoxSPPKNo1.Text.Trim = "" Or TBoxSPPKNo2.Text.Trim = "" Then
                str = "select a.`trno`,a.`trdate`,a.`cd_dep`,a.`remarks`,b.`cd_jab`,b.`pangkat`,b.`cd_pendidikan`,b.`jlh`,b.`remarks` AS `remarks1` "
                str = str + "from `trhSPPKfa` a,`trdSPPKfa` b  "
                str = str + "where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch order by a.`trno`"
            Else
                str = "select a.`trno`,a.`trdate`,a.`cd_dep`,a.`remarks`,b.`cd_jab`,b.`pangkat`,b.`cd_pendidikan`,b.`jlh`,b.`remarks` as `remarks1` "
                str = str + "from `trhSPPKfa` a,`trdSPPKfa` b "
                str = str + "where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch AND (a.`trno` BETWEEN @trno1 AND @trno2) order by a.`trno`"
            End If
            cmd = New MySqlCommand(str, conn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            ' Both range parameters are always bound. The unfiltered query ignores them.
            cmd.Parameters.AddWithValue("@trno1", TBoxSPPKNo1.Text)
            cmd.Parameters.AddWithValue("@trno2", TBoxSPPKNo2.Text)
            Dr = cmd.ExecuteReader
            ' One output row is produced per detail line, so a header with three detail lines
            ' gives three rows that repeat the header fields.
            DS.Tables("dtSPPK").Clear()
            While Dr.Read
                NoSPPK = IIf(IsDBNull(Dr!trno) = True, 0, Dr!trno)
                ' The printed number is strcons, a dot, then the trno. For example, prefix "AB"
                ' and trno 15 give "AB.15".
                KodeColAsli = strcons + "." + CStr(NoSPPK)
                TglSPPK = Dr!trdate
                KetSPPK = IIf(IsDBNull(Dr!remarks) = True, "", Dr!remarks)
                KodeCol = IIf(IsDBNull(Dr!cd_dep) = True, "", Dr!cd_dep)
                ' The variables do not follow their names: KodeCab holds cd_jab, PendKar holds
                ' pangkat and JabKar holds cd_pendidikan. The loops below resolve each one against
                ' the matching table.
                KodeCab = IIf(IsDBNull(Dr!cd_jab) = True, "", Dr!cd_jab)
                PendKar = IIf(IsDBNull(Dr!pangkat) = True, "", Dr!pangkat)
                JabKar = IIf(IsDBNull(Dr!cd_pendidikan) = True, "", Dr!cd_pendidikan)
                KetKar = IIf(IsDBNull(Dr!remarks1) = True, "", Dr!remarks1)
                JlhKar = IIf(IsDBNull(Dr!jlh) = True, 0, Dr!jlh)
                ' Each lookup is a linear scan that compares trimmed codes and stops at the first
                ' match. A code with no match is printed unchanged.
                If KodeCol <> "" Then
                    For Each RoDep In DtDep.Rows
                        If RoDep.Item(1).ToString.Trim = KodeCol.Trim Then
                            KodeCol = RoDep.Item(0)
                            Exit For
                        End If
                    Next
                End If
                If JabKar <> "" Then
                    ' cd_pendidikan is resolved against DtPend, the sekolah table.
                    For Each RoJab In DtPend.Rows
                        If RoJab.Item(1).ToString.Trim = JabKar.Trim Then
                            JabKar = RoJab.Item(0)
                            Exit For
                        End If
                    Next
                End If
                If KodeCab <> "" Then
                    ' cd_jab is resolved against DtJab, the jabatan table.
                    For Each Ro7 In DtJab.Rows
                        If Ro7.Item(1).ToString.Trim = KodeCab.Trim Then
                            KodeCab = Ro7.Item(0)
                            Exit For
                        End If
                    Next
                End If
                ' dtSPPK columns are filled by position: 0 is the prefixed number, 1 the date, 2
                ' the department, 3 the header remarks, 4 the jabatan, 5 the pangkat, 6 the
                ' school, 7 jlh, 8 the detail remarks and 9 the numeric trno.
                Ro = DS.Tables("dtSPPK").NewRow
                Ro.Item(0) = KodeColAsli
                Ro.Item(1) = TglSPPK
                Ro.Item(2) = KodeCol
                Ro.Item(3) = KetSPPK
                Ro.Item(4) = KodeCab
                Ro.Item(5) = PendKar
                Ro.Item(6) = JabKar
                Ro.Item(7) = JlhKar
                Ro.Item(8) = KetKar
                Ro.Item(9) = NoSPPK
                DS.Tables("dtSPPK").Rows.Add(Ro)
            End While
            Dr.Close()
        Catch ex As Exception
            ' After an error the report is still shown, with whatever rows were read before the
            ' failure.
            MessageBox.Show("Error code " & ex.Message)
        End Try
        conn.Close()

        Dim Rpt As New RptFrmSPPK
        ' This builds "Printed by: USER\yyyyMMdd\HHmmss". Each part is padded by taking the last
        ' two characters of "00" plus the value, so a month of 3 gives "003" and then "03".
        strprinted = "Printed by: " + strusr.ToUpper.Trim + "\" + CStr(Now.Year) + Strings.Right("00" + CStr(Now.Month), 2) + Strings.Right("00" + CStr(Now.Day), 2) + "\" + Strings.Right("00" & CStr(Now.TimeOfDay.Hours), 2) + Strings.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) + Strings.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)
        Rpt.SetDataSource(DS)
        Rpt.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' The previous report is disposed before it is replaced, so repeated previews do not pile
        ' up open report objects.
        If CRptV.ReportSource IsNot Rpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = Rpt
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
        Else
            CRptV.ShowPrintButton = False
        End If

        Me.Cursor = Cursors.Default
    End Sub
End Class
