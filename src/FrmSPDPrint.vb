' Lets the user pick a range of SPD numbers for the current branch and preview those records as a
' Crystal report. Load fills four in-memory lookup tables that map codes to names, from the main
' database and the personnel database. The two number boxes check each typed number against
' trhspdfa before moving focus on. Preview queries the matching records, turns their codes into
' names through the lookup tables, fills the dtspd table of a DSPersonalia dataset and binds a
' RptFrmSPD report to the viewer. The caller sets the public fields strpes, strcons and intfprint
' before Preview is used.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Public Class FrmSPDPrint

    ''' <summary>
    ''' Supplies the MySqlConnection objects, through F_con, for every query on this form.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Message shown next to the first number box when Preview finds the range reversed.
    ''' </summary>
    Public strpes As String
    ''' <summary>
    ''' Prefix joined with a dot in front of each record number on the report.
    ''' </summary>
    Public strcons As String
    ''' <summary>
    ''' The viewer's print button is shown only when this equals 1.
    ''' </summary>
    Public intfprint As Integer

    ''' <summary>
    ''' In each lookup table, column 0 holds the name and column 1 the code. Load fills them and
    ''' Preview reads them to replace codes with names.
    ''' </summary>
    Dim DtDep As New DataTable, DtJab As New DataTable, DtBagian As New DataTable, DtBra As New DataTable

    ''' <summary>
    ''' Puts focus back in the first number box every time the form becomes active.
    ''' </summary>
    Private Sub FrmSPDPrint_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        TBoxSPDNo1.Focus()
    End Sub

    Private Sub FrmSPDPrint_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Expects the form to be an MDI child of FrmMain. The width is capped at 900 and the
        ' height is fixed at 504.
        Dim mdi As FrmMain = Me.MdiParent
        If mdi.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(mdi.Width, 504)
        End If

        TTips.SetToolTip(Me.TBoxSPDNo1, "<INPUT NO. SPD> untuk panggil SPD yang sudah ada" + vbCrLf + _
                         "<RightMouse> OR <F1> Daftar No. SPD ")
        TTips.SetToolTip(Me.TBoxSPDNo2, "<INPUT NO. SPD> untuk panggil SPD yang sudah ada" + vbCrLf + _
                         "<RightMouse> OR <F1> Daftar No. SPD ")

        Dim col0 As New DataColumn, col1 As New DataColumn
        Dim col2 As New DataColumn, col3 As New DataColumn
        Dim col4 As New DataColumn, col5 As New DataColumn
        Dim col6 As New DataColumn, col7 As New DataColumn

        col0.Caption = "Kode"
        col1.Caption = "Nama Cabang"
        ' The name column is added before the code column, so index 0 is the name and index 1 is
        ' the code, matching the Row.Item order below. The other three tables use the same
        ' two-column layout without captions.
        DtBra.Columns.Add(col1)
        DtBra.Columns.Add(col0)
        DtDep.Columns.Add(col2)
        DtDep.Columns.Add(col3)
        DtJab.Columns.Add(col4)
        DtJab.Columns.Add(col5)
        DtBagian.Columns.Add(col6)
        DtBagian.Columns.Add(col7)

        Dim ObteNiaTra1 As New ObteNiaTra
        Dim Con As New MySqlConnection
        ' Branches, departments and bagian come from the main database. Jabatan is read later from
        ' the personnel database.
        Con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Try
            Con.Open()
            Dim Str As String, StrCom As MySqlCommand, StrRead As MySqlDataReader
            Dim Strcode As String, Strname As String
            Dim Row As DataRow

            Str = "select name, code from master_branch_all order by name"
            StrCom = New MySqlCommand(Str, Con)
            StrRead = StrCom.ExecuteReader
            While StrRead.Read
                ' A null code or name is stored as an empty string, so lookups never see DBNull.
                Strcode = IIf(IsDBNull(StrRead.Item("code")) = True, "", StrRead.Item("code"))
                Strname = IIf(IsDBNull(StrRead.Item("name")) = True, "", StrRead.Item("name"))

                Row = DtBra.NewRow()
                Row.Item(0) = Strname
                Row.Item(1) = Strcode
                DtBra.Rows.Add(Row)
            End While
            StrRead.Close()

            Str = "select name, code from master_department order by name"
            StrCom = New MySqlCommand(Str, Con)
            StrRead = StrCom.ExecuteReader
            While StrRead.Read
                Strcode = IIf(IsDBNull(StrRead.Item("code")) = True, "", StrRead.Item("code"))
                Strname = IIf(IsDBNull(StrRead.Item("name")) = True, "", StrRead.Item("name"))

                Row = DtDep.NewRow()
                Row.Item(0) = Strname
                Row.Item(1) = Strcode
                DtDep.Rows.Add(Row)
            End While
            StrRead.Close()

            Str = "select name, code from master_bagian order by name"
            StrCom = New MySqlCommand(Str, Con)
            StrRead = StrCom.ExecuteReader
            While StrRead.Read
                Strcode = IIf(IsDBNull(StrRead.Item("code")) = True, "", StrRead.Item("code"))
                Strname = IIf(IsDBNull(StrRead.Item("name")) = True, "", StrRead.Item("name"))

                Row = DtBagian.NewRow()
                Row.Item(0) = Strname
                Row.Item(1) = Strcode
                DtBagian.Rows.Add(Row)
            End While
            StrRead.Close()

        Catch ex As Exception
            ' On failure the message is shown and the tables keep whatever rows were read before
            ' the error. The connection is closed after either path.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Con.Close()

        ' Con is reassigned to a second connection, this one to the personnel database, for the
        ' jabatan list.
        Con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            Con.Open()
            Dim Str As String, StrCom As MySqlCommand, StrRead As MySqlDataReader
            Dim Strcode As String, Strname As String
            Dim Row As DataRow

            Str = "select name, code from master_jabatan order by name"
            StrCom = New MySqlCommand(Str, Con)
            StrRead = StrCom.ExecuteReader
            While StrRead.Read
                Strcode = IIf(IsDBNull(StrRead.Item("code")) = True, "", StrRead.Item("code"))
                Strname = IIf(IsDBNull(StrRead.Item("name")) = True, "", StrRead.Item("name"))

                Row = DtJab.NewRow()
                Row.Item(0) = Strname
                Row.Item(1) = Strcode
                DtJab.Rows.Add(Row)
            End While
            StrRead.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Con.Close()

    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the group box between collapsed (30) and expanded (122). For example, at 122 it
        ' becomes 30, the label shows "+" and the viewer's top padding drops to 44, so the report
        ' stays just below the box.
        Dim HMin As Integer = IIf(UltraGroupBox1.Height = 30, 122, 30)
        UltraGroupBox1.Height = HMin
        Lblmin.Text = IIf(UltraGroupBox1.Height = 30, "+", "-")

        Me.CRptV.DockPadding.Top = IIf(UltraGroupBox1.Height = 30, 44, 130)
    End Sub

    Private Sub TBoxSPDNo1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TBoxSPDNo1.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            ' A right-click opens the FBrw browser on the "trno" field, seeded with the current
            ' text, and the choice replaces the text.
            TBoxSPDNo1.Text = FrmSPD.FBrw("trno", TBoxSPDNo1.Text)
        End If
    End Sub

    Private Sub TBoxSPDNo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSPDNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxSPDNo1.Text = FrmSPD.FBrw("trno", TBoxSPDNo1.Text)
        End If

        ' Enter with a non-blank number checks that it exists for the branch. A miss flags the
        ' box, clears it and keeps focus there. A hit copies the number into the second box, so
        ' pressing Enter twice previews a single record. Blank text skips the check.
        If e.KeyCode = Keys.Enter Then
            If Not TBoxSPDNo1.Text.Trim() = "" Then
                If Not fTampil1(TBoxSPDNo1.Text) = True Then
                    ErrProv.SetError(TBoxSPDNo1, "No. SPD tidak ketemu")
                    TBoxSPDNo1.Text = ""
                    TBoxSPDNo1.Focus()
                    Exit Sub
                Else
                    TBoxSPDNo2.Text = TBoxSPDNo1.Text
                End If
            End If
            TBoxSPDNo2.Focus()

        End If
    End Sub

    Private Sub TBoxSPDNo2_MouseDown(sender As Object, e As MouseEventArgs) Handles TBoxSPDNo2.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            TBoxSPDNo2.Text = FrmSPD.FBrw("trno", TBoxSPDNo2.Text)
        End If
    End Sub

    Private Sub TBoxSPDNo2_Keyup(sender As Object, e As KeyEventArgs) Handles TBoxSPDNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxSPDNo2.Text = FrmSPD.FBrw("trno", TBoxSPDNo2.Text)
        End If

        If e.KeyCode = Keys.Enter Then
            If Not TBoxSPDNo2.Text.Trim() = "" Then
                ' Same check as the first box, but nothing is copied. On success or blank text,
                ' focus moves to the preview button.
                If Not fTampil1(TBoxSPDNo2.Text) = True Then
                    ErrProv.SetError(TBoxSPDNo2, "No. SPD tidak ketemu")
                    TBoxSPDNo2.Text = ""
                    TBoxSPDNo2.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Counts trhspdfa rows for the current branch (StrGBra) with this number and returns True only
    ''' when the count is above 0. If the query fails, the count stays 0, so the result is False.
    ''' </summary>
    Private Function fTampil1(ByVal strspdno As String) As Boolean
        Dim Bcari As Boolean = False
        Me.Cursor = Cursors.WaitCursor
        Dim Con As New MySqlConnection
        Con = NorneMex1.F_con(StrSvr, StrUsr, StrPass, StrDbPersonalia)

        Dim StrSQL As String, strread As MySqlDataReader
        Dim cd As String = "", jlh As Integer = 0
        StrSQL = "select count(`trno`) as jlh from trhspdfa where `branch`=@branch and `trno` =@trno"

        Try
            Con.Open()
            Dim strcom As New MySqlCommand(StrSQL, Con)
            strcom.Parameters.AddWithValue("@branch", StrGBra)
            strcom.Parameters.AddWithValue("@trno", strspdno)
            strread = strcom.ExecuteReader
            While strread.Read
                ' A null count is read as 0.
                jlh = IIf(IsDBNull(strread.Item("jlh")) = True, 0, strread.Item("jlh"))
            End While
            strread.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        Con.Close()
        Bcari = False
        If jlh > 0 Then Bcari = True
        Me.Cursor = Cursors.Default
        Return Bcari
    End Function

    Private Sub Btnexit_Click(sender As Object, e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click
        ' This compares the numbers by their numeric value, so "9" is less than "10".
        If Val(TBoxSPDNo2.Text.Trim) < Val(TBoxSPDNo1.Text) Then
            ' Val of blank text is 0. So a blank second box with "5" in the first gives 0 < 5 and
            ' stops here, while a blank first box always passes.
            ErrProv.SetError(Me.TBoxSPDNo1, strpes)
            TBoxSPDNo1.Focus()
            Exit Sub
        End If

        Dim Cmd As MySqlCommand, Con As New MySqlConnection
        Dim Reader As MySqlDataReader
        Me.Cursor = Cursors.WaitCursor
        Dim StrSQL As String = "", Sno As Integer = 0
        Con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Dim dsx As New DSPersonalia, Rows As DataRow

        Try
            Con.Open()
            ' If either box is blank, every record of the branch is listed. The @trno parameters
            ' are still added below but this query does not use them.
            If TBoxSPDNo1.Text.Trim = "" Or TBoxSPDNo2.Text.Trim = "" Then
                StrSQL = "select a.`trno`,a.`trdate`,a.`nik`,b.`namek`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`,a.`to_branch`,a.`Remarks`,a.`dt_from`,a.`dt_to` "
                StrSQL += "from `trhspdfa` a,`apk_pribadi` b  "
                StrSQL += "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch order by a.`trno`"

            Else
                StrSQL = "select a.`trno`,a.`trdate`,a.`nik`,b.`namek`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`,a.`to_branch`,a.`Remarks`,a.`dt_from`,a.`dt_to` "
                StrSQL += "from `trhspdfa` a,`apk_pribadi` b "
                ' BETWEEN includes both ends, so 5 to 7 yields records 5, 6 and 7.
                StrSQL += "where a.`branch`=b.`branch` AND a.`nik`=b.`nik` AND a.`branch`=@branch " +
                        "AND (a.`trno` BETWEEN @trno1 AND @trno2) " +
                        "order by a.`trno`"
            End If
            Cmd = New MySqlCommand(StrSQL, Con)
            Cmd.Parameters.AddWithValue("@branch", StrGBra)
            Cmd.Parameters.AddWithValue("@trno1", TBoxSPDNo1.Text)
            Cmd.Parameters.AddWithValue("@trno2", TBoxSPDNo2.Text)
            Reader = Cmd.ExecuteReader()
            ' Empties dtspd before filling, so the report holds only this run's rows.
            dsx.Tables("dtspd").Clear()

            Dim dTgli As Date, dTglA As Date, dTglA1 As Date
            Dim strTrno As String, strTgl As String, stremp As String, strbran As String,
                    strname As String, strdep As String, strjab As String
            Dim strbag As String, strnotes As String
            ' Starts as the branch code. At the first row it is replaced by the branch name, and
            ' on later rows the name matches no code, so it stays the name.
            Dim strprnt As String = StrGBra

            While Reader.Read
                ' A null trno becomes 0. With strcons set to P and trno 15, the printed number is
                ' P.15.
                Sno = IIf(IsDBNull(Reader.Item("trno")) = True, 0, Reader.Item("trno"))
                strTrno = strcons & "." & Sno
                ' The three dates are read without a null check. A null value throws, which ends
                ' the loop in the Catch, and the report shows only the rows added so far.
                dTgli = Reader.Item("trdate")
                dTglA = Reader.Item("dt_from")
                dTglA1 = Reader.Item("dt_to")
                stremp = IIf(IsDBNull(Reader.Item("nik")) = True, "", Reader.Item("nik"))
                strname = IIf(IsDBNull(Reader.Item("namek")) = True, "", Reader.Item("namek"))
                strdep = IIf(IsDBNull(Reader.Item("cd_dep")) = True, "", Reader.Item("cd_dep"))
                strjab = IIf(IsDBNull(Reader.Item("cd_jab")) = True, "", Reader.Item("cd_jab"))
                strbag = IIf(IsDBNull(Reader.Item("cd_bagian")) = True, "", Reader.Item("cd_bagian"))
                strbran = IIf(IsDBNull(Reader.Item("to_branch")) = True, "", Reader.Item("to_branch"))
                strnotes = IIf(IsDBNull(Reader.Item("remarks")) = True, "", Reader.Item("remarks"))

                ' Inserts a hyphen before the last four characters, so 1234567890 becomes
                ' 123456-7890. The nik must have at least four characters for Left to get a valid
                ' length.
                stremp = Microsoft.VisualBasic.Left(stremp, stremp.Length - 4) & "-" & Microsoft.VisualBasic.Right(stremp, 4)

                ' Each code below is replaced by the name of the first lookup row whose trimmed
                ' code matches. A code with no match is printed as the code itself.
                If Not strprnt = "" Then
                    For Each dr As DataRow In DtBra.Rows
                        If dr.Item(1).ToString.Trim = strprnt.Trim Then
                            strprnt = dr.Item(0) : Exit For
                        End If
                    Next
                End If

                If Not strbran = "" Then
                    For Each dr As DataRow In DtBra.Rows
                        If dr.Item(1).ToString.Trim = strbran.Trim Then
                            strbran = dr.Item(0) : Exit For
                        End If
                    Next
                End If

                If Not strdep = "" Then
                    For Each dr As DataRow In DtDep.Rows
                        If dr.Item(1).ToString.Trim = strdep.Trim Then
                            strdep = dr.Item(0) : Exit For
                        End If
                    Next
                End If

                If Not strbag = "" Then
                    For Each dr As DataRow In DtBagian.Rows
                        If dr.Item(1).ToString.Trim = strbag.Trim Then
                            strbag = dr.Item(0) : Exit For
                        End If
                    Next
                End If

                If Not strjab = "" Then
                    For Each dr As DataRow In DtJab.Rows
                        If dr.Item(1).ToString.Trim = strjab.Trim Then
                            strjab = dr.Item(0) : Exit For
                        End If
                    Next
                End If

                ' Column 5 joins bagian and jabatan names with " / ". Column 6 is left unset,
                ' column 11 keeps the plain number and column 12 the transaction date.
                Rows = dsx.Tables("dtspd").NewRow()
                Rows.Item(0) = strTrno
                Rows.Item(1) = stremp
                Rows.Item(2) = strname
                Rows.Item(3) = strprnt
                Rows.Item(4) = strdep
                Rows.Item(5) = strbag & " / " & strjab
                Rows.Item(7) = strbran
                Rows.Item(8) = strnotes
                Rows.Item(9) = dTglA
                Rows.Item(10) = dTglA1
                Rows.Item(11) = Sno
                Rows.Item(12) = dTgli
                dsx.Tables("dtspd").Rows.Add(Rows)
            End While
            Reader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        Con.Close()

        Dim rptDepos As New RptFrmSPD
        ' The month, day and time parts are padded to two digits, so 9:05:03 is written as
        ' "090503".
        Dim str As String = "Printed by: " & strusr.ToUpper.Trim & "\" &
                CStr(Now().Year) & Microsoft.VisualBasic.Right("00" & CStr(Now().Month), 2) &
                Microsoft.VisualBasic.Right("00" & CStr(Now().Day), 2) & "\" &
                Strings.Right("00" & CStr(Now.TimeOfDay.Hours), 2) & Strings.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) & Strings.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)

        ' The printed-by text has the form user\yyyyMMdd\HHmmss and reaches the report through the
        ' strprinted parameter.
        rptDepos.SetDataSource(dsx)
        rptDepos.SetParameterValue("strprinted", str)
        CRptV.Visible = True
        ' Disposes the report shown by an earlier preview before it is replaced, so repeated
        ' previews do not keep old report objects open.
        If Me.CRptV.ReportSource IsNot rptDepos AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = rptDepos

        ' Printing is offered only when the caller set intfprint to 1. Any other value hides the
        ' print button.
        If intfprint = 1 Then
            Me.CRptV.ShowPrintButton = True
        Else
            Me.CRptV.ShowPrintButton = False
        End If

        Me.Cursor = Cursors.Default
    End Sub

End Class
