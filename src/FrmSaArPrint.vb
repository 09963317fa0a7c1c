''' <summary>
''' Lets the user pick a range of opening-balance (A/R) transaction numbers for the current branch
''' and shows them in a report viewer. On load it sizes itself to its MDI parent and reads the
''' branch's sales codes and names into a table. The two number boxes accept a typed number, checked
''' against trharsafa by FTampil1, or a number picked from a browse dialog through FBrw. Preview
''' reads trharsafa joined to master_sales into the DSAR table dtsaar and binds it to RptFrmSAAR.
''' Connection settings and the branch come from shared globals, and the caller should set strcons
''' and intfprint before the user previews.
''' </summary>
Public Class FrmSaArPrint
    Inherits System.Windows.Forms.Form
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    Dim mySQL As String
    Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Two-column table of sales code and name, filled once on load.
    ''' </summary>
    Dim Dtsales As New DataTable
    ''' <summary>
    ''' Prefix joined with a dot in front of every transaction number shown in the report.
    ''' </summary>
    Public strcons As String
    ''' <summary>
    ''' A value of 1 shows the viewer's print button; any other value hides it.
    ''' </summary>
    Public intfprint As Integer

    Private Sub FrmSaArPrint_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        TBoxByrNo1.Focus()
    End Sub

    Private Sub FrmSaArPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form must be opened as an MDI child of FrmMain, otherwise myfrm is Nothing and
        ' reading Width throws.
        Dim myfrm As FrmMain = MdiParent
        ' Width is capped at 900 while the height stays 504: a 1200-wide parent gives 900, and an
        ' 800-wide parent gives 800.
        If myfrm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(myfrm.Width, 504)
        End If
        ' dtsalam kolom tambahan
        Dim mycolumn1, mycolumn2 As New DataColumn
        mycolumn1.Caption = "Kode"
        mycolumn2.Caption = "Nama"
        Dtsales.Columns.Add(mycolumn1)
        Dtsales.Columns.Add(mycolumn2)

        Dim Dtk, Nm As String
        Dim Dtr As DataRow
        Dim Drd As MySql.Data.MySqlClient.MySqlDataReader
        Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            ' ListMaster
            mySQL = "select name, code from master_sales where branch=@branch order by name"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Drd = myCommand.ExecuteReader()
            Do While Drd.Read()
                ' Null code or name becomes an empty string, so every row holds text.
                Dtk = IIf(IsDBNull(Drd.Item("code")) = True, "", Drd.Item("code"))
                Nm = IIf(IsDBNull(Drd.Item("name")) = True, "", Drd.Item("name"))
                Dtr = Dtsales.NewRow
                Dtr(0) = Dtk
                Dtr(1) = Nm
                Dtsales.Rows.Add(Dtr)
            Loop
            Drd.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs after the Catch, so the connection is closed whether or not the query failed.
        mycn.Close()

        TTips.SetToolTip(TBoxByrNo1, "<INPUT NO. SA> untuk panggil Transaksi Pemasukkan Saldo Awal (A/R) yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. AR ")
        TTips.SetToolTip(TBoxByrNo2, "<INPUT NO. SA> untuk panggil Transaksi Pemasukkan Saldo Awal (A/R) yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. AR ")

    End Sub
    Private Sub Lblmin_Click(sender As Object, e As EventArgs) Handles Lblmin.Click
        ' Toggles the filter panel between a collapsed height of 30 and an expanded height of 122.
        ' The viewer's top padding follows it so the report is not covered by the panel.
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub
    Private Sub TBoxByrNo1_MouseDown(sender As Object, e As MouseEventArgs) Handles TBoxByrNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The browse result replaces the text only when something was picked; otherwise the
            ' typed text stays.
            TBoxByrNo1.Text = FBrw("trno", TBoxByrNo1.Text)
        End If
    End Sub
    Private Sub TBoxByrNo1_Keyup(sender As Object, e As KeyEventArgs) Handles TBoxByrNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxByrNo1.Text = FBrw("trno", TBoxByrNo1.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxByrNo1.Text.Trim <> "" Then
                ' An unknown number clears the box and keeps focus there. A known number is copied
                ' into the second box, so pressing Enter twice previews that single number. A
                ' blank box just moves on.
                If FTampil1(TBoxByrNo1.Text) = False Then
                    ErrProv.SetError(TBoxByrNo1, "No. AR tidak ketemu")
                    TBoxByrNo1.Text = ""
                    TBoxByrNo1.Focus()
                    Exit Sub
                Else
                    TBoxByrNo2.Text = TBoxByrNo1.Text
                End If
            End If
            TBoxByrNo2.Focus()
        End If
    End Sub
    Private Sub TBoxByrNo2_MouseDown(sender As Object, e As MouseEventArgs) Handles TBoxByrNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxByrNo2.Text = FBrw("trno", TBoxByrNo2.Text)
        End If
    End Sub
    Private Sub TBoxByrNo2_Keyup(sender As Object, e As KeyEventArgs) Handles TBoxByrNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxByrNo2.Text = FBrw("trno", TBoxByrNo2.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxByrNo2.Text.Trim <> "" Then
                ' Same check as the first box, but nothing is copied; a valid or blank entry moves
                ' focus to Preview.
                If FTampil1(TBoxByrNo2.Text) = False Then
                    ErrProv.SetError(TBoxByrNo2, "No. AR tidak ketemu")
                    TBoxByrNo2.Text = ""
                    TBoxByrNo2.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Clears the shared mybrw values before showing the browse dialog, which fills mybrw1 with the
    ''' chosen number. A first argument other than "trno" (compared case-insensitively) returns
    ''' myvar2 unchanged without opening a dialog.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim Temp As String = ""
        Dim ds As New DataSet
        Dim myfrmbro As FrmBrowse1
        Select Case LCase(myvar1)
            Case Is = "trno"
                myfrmbro = New FrmBrowse1
                myfrmbro.strtransaksi = "APA"
                myfrmbro.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
                myfrmbro.Dispose()
        End Select
        Return myvar2
    End Function
    ''' <summary>
    ''' Counts rows of the branch with this number and returns True only when the count is above
    ''' zero. On a database error the message is shown and jlh stays 0, so the result is False.
    ''' </summary>
    Private Function FTampil1(ByVal strByrno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim strSQL As String
        Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
        Dim Drd As MySql.Data.MySqlClient.MySqlDataReader
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim jlh As Integer = 0
        FTampil1 = False
        'cek data
        strSQL = "select count(`trno`) as jlh from trharsafa where `branch`=@branch and `trno` =@trno"
        Try
            mycn.Open()
            Dim Cmd As New MySql.Data.MySqlClient.MySqlCommand(strSQL, mycn)
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            Cmd.Parameters.AddWithValue("@trno", strByrno)
            Drd = Cmd.ExecuteReader()
            Do While Drd.Read()
                jlh = IIf(IsDBNull(Drd.Item("jlh")) = True, 0, Drd.Item("jlh"))
            Loop
            Drd.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        If jlh > 0 Then
            FTampil1 = True
        End If
        Me.Cursor = Cursors.Default
    End Function
    Private Sub Btnexit_Click(sender As Object, e As EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    Private Sub BtnPreview_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click
        ' Compares the two numbers by value when both are filled. With either box blank it
        ' passes and the query below lists every entry of the branch.
        ErrProv.Clear()
        ' Val reads only the leading number, so "10" and "5" are rejected (5 < 10), while text
        ' with no leading digits counts as 0.
        If TBoxByrNo1.Text.Trim <> "" AndAlso TBoxByrNo2.Text.Trim <> "" AndAlso Val(TBoxByrNo2.Text.Trim) < Val(TBoxByrNo1.Text.Trim) Then
            ErrProv.SetError(TBoxByrNo1, "Salah Memasukkan No. AR")
            TBoxByrNo1.Focus()
            Exit Sub
        End If
        Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim strSQL As String = ""
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim myDs As New DSAR
        Dim Dtr As DataRow
        Dim Drd As MySql.Data.MySqlClient.MySqlDataReader
        Dim myRpt As RptFrmSAAR
        Dim mycommand As MySql.Data.MySqlClient.MySqlCommand
        Dim strtrno, strPrinted, strket As String
        Dim strfrom As String = ""
        Dim curtgh As Decimal
        Dim curtgl As Date
        Dim strjns As String
        Try
            mycn.Open()

            ' Either box blank selects the whole branch; the @trno1 and @trno2 parameters are
            ' still added but not used by that query.
            If TBoxByrNo1.Text.Trim = "" Or TBoxByrNo2.Text.Trim = "" Then
                strSQL = "select a.`jenis`,a.`trno`,a.`trdate`,a.`tagihan`,a.`Remarks`,b.`name` "
                strSQL = strSQL & "from trharsafa a, master_sales b where a.`cd_sales`=b.`code` and a.`branch`=@branch order by a.`trno`"
            Else
                strSQL = "select a.`jenis`,a.`trno`,a.`trdate`,a.`tagihan`,a.`Remarks`,b.`name` "
                ' BETWEEN includes both ends and compares trno by the column's stored type.
                strSQL = strSQL & "from trharsafa a, master_sales b where a.`cd_sales`=b.`code` and a.`branch`=@branch" & _
                " AND (a.`trno` BETWEEN @trno1 AND @trno2) order by a.`trno`"
            End If
            mycommand = New MySql.Data.MySqlClient.MySqlCommand(strSQL, mycn)
            mycommand.Parameters.AddWithValue("@branch", strgbra)
            mycommand.Parameters.AddWithValue("@trno1", TBoxByrNo1.Text)
            mycommand.Parameters.AddWithValue("@trno2", TBoxByrNo2.Text)
            Drd = mycommand.ExecuteReader()
            ' The table is emptied before filling so only this query's rows reach the report.
            myDs.Tables("dtsaar").Rows.Clear()
            Do While Drd.Read()
                ' With strcons "SA" and trno 15 this gives "SA.15".
                strtrno = strcons & "." & IIf(IsDBNull(Drd.Item("trno")) = True, "", Drd.Item("trno"))
                ' trdate is not null-checked; a null date makes CDate throw, which lands in the
                ' Catch and no report is shown.
                curtgl = CDate(Drd.Item("trdate"))
                strfrom = IIf(IsDBNull(Drd.Item("name")) = True, "", Drd.Item("name"))
                strket = IIf(IsDBNull(Drd.Item("remarks")) = True, "", Drd.Item("remarks"))
                ' If, unlike IIf, evaluates only the chosen branch, so GetDecimal is never called
                ' on a null tagihan.
                curtgh = If(IsDBNull(Drd.Item("tagihan")) = True, 0D, Drd.GetDecimal("tagihan"))
                strjns = IIf(IsDBNull((Drd.Item("jenis"))) = True, "", Drd.Item("jenis"))
                Dtr = myDs.Tables("dtsaar").NewRow
                Dtr(0) = strtrno
                Dtr(1) = curtgl
                Dtr(2) = strfrom
                Dtr(3) = strket
                Dtr(4) = curtgh
                ' Only jenis 1 and 2 get a label; any other value leaves column 5 empty.
                If strjns = "1" Then
                    Dtr(5) = "SALDO AWAL (A\R)"
                End If
                If strjns = "2" Then
                    Dtr(5) = "(A\R) ADMIN"
                End If
                myDs.Tables("dtsaar").Rows.Add(Dtr)
            Loop
            Drd.Close()
        Catch ex As Exception
            ' On failure the connection is closed and the cursor restored before leaving, and the
            ' viewer keeps its previous report.
            MessageBox.Show("Error code " & ex.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        mycn.Close()
        myRpt = New RptFrmSAAR
        ' Year, month, day, hours, minutes and seconds are zero-padded. For example, 9:05:07
        ' becomes "090507".
        strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & _
            Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & _
            Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        myRpt.SetDataSource(myDs)
        myRpt.SetParameterValue("strprinted", strPrinted)
        CRptV.Visible = True
        ' Disposes the report currently in the viewer before the new one replaces it, unless it is
        ' the same object.
        If CRptV.ReportSource IsNot myRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = myRpt
        ' Set per caller, so the same preview can be print-enabled or view-only.
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
        Else
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
