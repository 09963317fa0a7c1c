' Prints deposit transactions for the current branch as a report in the CRptV viewer. The user
' types a start number and an end number, and each box is checked against trhdpstfa by FTampil1
' when Enter is pressed. F1 or a right-click fills a box from the FrmPO.FBrw browse list instead.
' BtnPreview reads header and detail rows, joined with branch names, into the DtDepositSP table of
' a DSPOS dataset, then binds that dataset to RptFrmDepositSP along with a printed-by stamp. The
' public fields strpes, strcons and intfprint are read during preview.
Imports MySql.Data.MySqlClient
Public Class FrmDepositSPPrint
    ''' <summary>
    ''' Builds every MySQL connection this form opens, from the global server, user, password and
    ''' database settings.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' strpes is the error text shown when the range is reversed; strcons is put before each
    ''' printed number, with a dot between them.
    ''' </summary>
    Public strpes, strcons As String
    ''' <summary>
    ''' A value of 1 shows the viewer's print and export buttons; any other value hides them.
    ''' </summary>
    Public intfprint As Integer
    Private Sub FrmDepositSPPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focus goes back to the start box each time the form is activated.
        TBoxPONo1.Focus()
    End Sub
    Private Sub FrmDepositSPPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form assumes its MDI parent is a FrmMain. Its width is capped at 900, so a parent
        ' 1200 wide gives 900 and a parent 760 wide gives 760; the height is always 504.
        Dim fm As FrmMain = CType(Me.MdiParent, FrmMain)
        If fm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(fm.Width, 504)
        End If
        TTips.SetToolTip(TBoxPONo1, "<INPUT NO. PO> untuk panggil PO yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. PO ")
        TTips.SetToolTip(TBoxPONo2, "<INPUT NO. PO> untuk panggil PO yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. PO ")
    End Sub
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Collapses the filter panel to 30 or expands it to 122, and moves the viewer's top
        ' padding so the report stays below the panel.
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub
    Private Sub TBoxPONo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxPONo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The browse result replaces whatever the box held.
            TBoxPONo1.Text = FrmPO.FBrw("trno", TBoxPONo1.Text)
        End If
    End Sub
    Private Sub TBoxPONo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPONo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxPONo1.Text = FrmPO.FBrw("trno", TBoxPONo1.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxPONo1.Text.Trim <> "" Then
                ' A blank box on Enter skips the check and just moves focus on. A number that is
                ' not found clears the box and keeps focus there. A number that is found is copied
                ' to the end box, so by default a single transaction is printed.
                If FTampil1(TBoxPONo1.Text) = False Then
                    ErrProv.SetError(TBoxPONo1, "No. PO tidak ketemu")
                    TBoxPONo1.Text = ""
                    TBoxPONo1.Focus()
                    Exit Sub
                Else
                    TBoxPONo2.Text = TBoxPONo1.Text
                End If
            End If
            TBoxPONo2.Focus()
        End If
    End Sub
    Private Sub TBoxPONo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxPONo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxPONo2.Text = FrmPO.FBrw("trno", TBoxPONo2.Text)
        End If
    End Sub
    Private Sub TBoxPONo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPONo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxPONo2.Text = FrmPO.FBrw("trno", TBoxPONo2.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxPONo2.Text.Trim <> "" Then
                ' The end box is checked the same way but copies nothing; a valid number moves
                ' focus to the preview button.
                If FTampil1(TBoxPONo2.Text) = False Then
                    ErrProv.SetError(TBoxPONo2, "No. PO tidak ketemu")
                    TBoxPONo2.Text = ""
                    TBoxPONo2.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when at least one trhdpstfa row has this number in branch strgbra. A query
    ''' error is shown as a message, and the function then returns False because intjlh stays 0.
    ''' </summary>
    Private Function FTampil1(ByVal strpono As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim Stpil As String
        Dim Mysqlconn As New MySqlConnection
        Dim MySQLCmd As MySqlCommand
        Dim MySQLReader As MySqlDataReader
        Dim intjlh As Integer
        Mysqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        intjlh = 0
        FTampil1 = False
        Stpil = "select count(`trno`) as jlh from trhdpstfa where `branch`=@branch and `trno` =@trno"
        Try
            Mysqlconn.Open()
            MySQLCmd = New MySqlCommand(Stpil, Mysqlconn)
            MySQLCmd.Parameters.AddWithValue("@branch", strgbra)
            MySQLCmd.Parameters.AddWithValue("@trno", strpono)
            MySQLReader = MySQLCmd.ExecuteReader
            While MySQLReader.Read
                ' A null count is read as 0.
                intjlh = CInt(IIf(IsDBNull(MySQLReader.Item("jlh")) = True, 0, MySQLReader.Item("jlh")))
            End While
            MySQLReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' The connection is closed whether or not the query failed.
        Mysqlconn.Close()
        If intjlh > 0 Then
            FTampil1 = True
        Else
            FTampil1 = False
        End If
        Me.Cursor = Cursors.Default
    End Function
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim Mysqlconn As New MySqlConnection
        ' Deposit numbers are compared as numbers. A filled first box with an empty second box is
        ' rejected here, and two empty boxes pass.
        If Val(TBoxPONo2.Text.Trim) < Val(TBoxPONo1.Text) Then
            ' Val reads non-numeric text as 0. For example, a start of "105" and an end of "98"
            ' gives 98 < 105, so the preview stops here.
            ErrProv.SetError(TBoxPONo1, strpes)
            TBoxPONo1.Focus()
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim Cmd As String = ""
        Dim MySQLCmdp As MySqlCommand
        Dim MySQLReader As MySqlDataReader = Nothing
        Mysqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim DS As New DSPOS
        Dim rptDs As RptFrmDepositSP
        Dim ddr As DataRow
        Try
        Mysqlconn.Open()
        ' If either box is blank, the number filter is dropped and every deposit of the branch is
        ' printed. Otherwise BETWEEN compares trno as it is stored, and both ends of the range are
        ' included.
        If TBoxPONo1.Text.Trim = "" Or TBoxPONo2.Text.Trim = "" Then
            Cmd = "select  a.`trno`,a.`trdate`,a.`jenis`,a.`remarks`,b.`kd_branch`,c.`name`,b.`qty`,b.`kebutuhan`,b.`pembayaran`,b.`LINE` "
            Cmd += "from trhdpstfa a,trddpstfa b,master_branch_all c  "
            Cmd += "where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`kd_branch`=c.`code` AND a.`branch`=@branch order by a.`trno`,c.`name`"
        Else
            Cmd = "select  a.`trno`,a.`trdate`,a.`jenis`,a.`remarks`,b.`kd_branch`,c.`name`,b.`qty`,b.`kebutuhan`,b.`pembayaran`,b.`LINE` "
            Cmd += "from trhdpstfa a,trddpstfa b,master_branch_all c  "
            Cmd += "where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`kd_branch`=c.`code` AND a.`branch`=@branch AND (a.`trno` BETWEEN @trno1 AND @trno2) order by a.`trno`,c.`name`"
        End If
        MySQLCmdp = New MySqlCommand(Cmd, Mysqlconn)
        MySQLCmdp.Parameters.AddWithValue("@branch", strgbra)
        ' Both range parameters are added in both cases, although the unfiltered query does not
        ' use them.
        MySQLCmdp.Parameters.AddWithValue("@trno1", TBoxPONo1.Text)
        MySQLCmdp.Parameters.AddWithValue("@trno2", TBoxPONo2.Text)
        MySQLReader = MySQLCmdp.ExecuteReader
        DS.Tables("DtDepositSP").Clear()
        Do While MySQLReader.Read
            ddr = DS.Tables("DtDepositSP").NewRow
            ' For example, strcons "X" and trno "12" give "X.12".
            ddr.Item(0) = strcons & "." & IIf(IsDBNull(MySQLReader.Item("trno")) = True, "", MySQLReader.Item("trno"))
            ' trdate is copied as read. kd_branch and LINE are selected but are not copied into
            ' the table.
            ddr.Item(1) = MySQLReader.Item("trdate")
            ddr.Item(2) = IIf(IsDBNull(MySQLReader.Item("jenis")) = True, "", MySQLReader.Item("jenis"))
            ddr.Item(3) = IIf(IsDBNull(MySQLReader.Item("remarks")) = True, "", MySQLReader.Item("remarks"))
            ddr.Item(4) = IIf(IsDBNull(MySQLReader.Item("name")) = True, "", MySQLReader.Item("name"))
            ' Null numbers become 0 and null text becomes an empty string, so the report never
            ' gets DBNull in these columns.
            ddr.Item(5) = IIf(IsDBNull(MySQLReader.Item("qty")) = True, 0, MySQLReader.Item("qty"))
            ddr.Item(6) = IIf(IsDBNull(MySQLReader.Item("kebutuhan")) = True, 0, MySQLReader.Item("kebutuhan"))
            ddr.Item(7) = IIf(IsDBNull(MySQLReader.Item("pembayaran")) = True, 0, MySQLReader.Item("pembayaran"))
            DS.Tables("DtDepositSP").Rows.Add(ddr)
        Loop
        MySQLReader.Close()
        Mysqlconn.Close()
        rptDs = New RptFrmDepositSP
        '==============hitungan tanggal=======================================================================
        Dim astrinpdate As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & (Now.TimeOfDay).Hours, 2) & Microsoft.VisualBasic.Right("00" & (Now.TimeOfDay).Minutes, 2) & Microsoft.VisualBasic.Right("00" & (Now.TimeOfDay).Seconds, 2)
        '=====================================================================================================
        rptDs.SetDataSource(DS)
        ' The stamp reads "Printed by: USER\yyyyMMdd\HHmmss". Each part is padded to two digits
        ' with Right("00" & n, 2), so 7 becomes "07".
        rptDs.SetParameterValue("strprinted", astrinpdate)
        CRptV.Visible = True
        ' The previous report is disposed before it is replaced, so repeated previews do not keep
        ' old report objects alive. This is skipped when the source is the same object.
        If Me.CRptV.ReportSource IsNot rptDs AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = rptDs
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If
        Me.Cursor = Cursors.Default
        Finally
            ' Closing again here makes an exception midway still release the reader and the
            ' connection and reset the cursor. The exception itself is not caught and leaves this
            ' handler.
            If MySQLReader IsNot Nothing Then MySQLReader.Close()
            Mysqlconn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
