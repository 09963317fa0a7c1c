' Previews a range of payment transactions as a Crystal report. The start and end number boxes
' take typed numbers, or a pick from a browse dialog through FBrw on F1 or a right-click. Pressing
' Enter checks each number with FTampil1 and then moves focus along to the preview button.
' BtnPreview_Click reads the matching rows into table 0 of a DSAP dataset, binds that to a new
' RptFrmPembayaran and shows it in CRptV. ReleaseReport closes and disposes the previous report
' before each new preview and when the form closes.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Public Class FrmPembayaranPrint
    ''' <summary>
    ''' NorneMex1.F_con builds the MySQL connection that both queries open.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Set by the opener; shown on the start box when the end number is below the start number.
    ''' </summary>
    Public strpes As String
    ''' <summary>
    ''' Set by the opener; joined to each transaction number with a dot, so prefix "X" and trno 5
    ''' print as "X.5".
    ''' </summary>
    Public strcons As String
    ''' <summary>
    ''' Only the value 1 shows the viewer's print button; any other value hides it.
    ''' </summary>
    Public intfprint As Integer

    ''' <summary>
    ''' Activated fires each time the form regains focus, so the start box gets focus back every
    ''' time.
    ''' </summary>
    Private Sub FrmPembayaranPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxByrNo1.Focus()
    End Sub

    Private Sub FrmPembayaranPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' MdiParent is cast to FrmMain and its width is read without a check, so the form must be
        ' opened as an MDI child of FrmMain.
        Dim ifrm As FrmMain
        ifrm = Me.MdiParent

        ' Width is capped at 900 and height is fixed at 504, so a parent 760 wide gives a 760x504
        ' form.
        If ifrm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(ifrm.Width, 504)
        End If
        TTips.SetToolTip(TBoxByrNo1, "<INPUT NO. Bayar> untuk panggil Transaksi Pembayaran yang sudah ada" & vbCrLf & _
                         "<RightMouse> OR <F1> Daftar No. Pembayaran ")
        TTips.SetToolTip(TBoxByrNo2, "<INPUT NO. Bayar> untuk panggil Transaksi Pembayaran yang sudah ada" & vbCrLf & _
                         "<RightMouse> OR <F1> Daftar No. Pembayaran ")

    End Sub

    ''' <summary>
    ''' Toggles the group box between collapsed (30) and expanded (122) and moves the viewer's top
    ''' padding with it so the viewer isn't covered.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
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

    Private Sub TBoxByrNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxByrNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' FBrw returns the current text unchanged when nothing is picked.
            TBoxByrNo1.Text = FBrw("trno", TBoxByrNo1.Text)
        End If
    End Sub

    Private Sub TBoxByrNo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxByrNo1.KeyUp
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            TBoxByrNo1.Text = FBrw("trno", TBoxByrNo1.Text)
        End If
        ' Enter on a blank box skips the lookup and only moves focus; a found number is copied
        ' into the end box, giving a one-number range.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TBoxByrNo1.Text.Trim <> "" Then
                If FTampil1(TBoxByrNo1.Text) = False Then
                    ErrProv.SetError(TBoxByrNo1, "No. Bayar tidak ketemu")
                    TBoxByrNo1.Text = ""
                    TBoxByrNo1.Focus()
                    Exit Sub
                End If
                ErrProv.SetError(TBoxByrNo1, "")
                TBoxByrNo2.Text = TBoxByrNo1.Text
            End If
            TBoxByrNo2.Focus()
        End If
    End Sub

    Private Sub TBoxByrNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxByrNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxByrNo2.Text = FBrw("trno", TBoxByrNo2.Text)
        End If
    End Sub

    Private Sub TBoxByrNo2_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxByrNo2.KeyUp
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            TBoxByrNo2.Text = FBrw("trno", TBoxByrNo2.Text)
        End If
        ' Enter validates the end number like the start one, but moves on to the preview button
        ' and copies nothing.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TBoxByrNo2.Text.Trim <> "" Then
                If FTampil1(TBoxByrNo2.Text) = False Then
                    ErrProv.SetError(TBoxByrNo2, "No. Bayar tidak ketemu")
                    TBoxByrNo2.Text = ""
                    TBoxByrNo2.Focus()
                    Exit Sub
                End If
                ErrProv.SetError(TBoxByrNo2, "")
            End If
            BtnPreview.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Counts trhapfa rows for the current branch with this number and returns True only when the
    ''' count is above 0. A query error shows a message and leaves the count at 0, so it returns
    ''' False.
    ''' </summary>
    Private Function FTampil1(ByVal strByrno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        FTampil1 = False
        Dim cn As New MySqlConnection
        Dim dr As MySqlDataReader
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim ssql As String
        Dim sJudul As String = ""

        Dim intJlh As Integer = 0
        FTampil1 = False
        ssql = "select count(`trno`) as jlh from trhapfa where `branch`=@branch and `trno` =@trno"
        Try
            cn.Open()
            Dim cmd As New MySqlCommand(ssql, cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@trno", strByrno)
            dr = cmd.ExecuteReader
            Do While dr.Read
                ' A null count is taken as 0.
                intJlh = IIf(IsDBNull(dr!jlh) = True, 0, dr!jlh)
            Loop
            dr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Closed after the Try block, so the connection is closed on both the success and the
        ' error path.
        cn.Close()
        If intJlh > 0 Then
            FTampil1 = True
        End If
        Me.Cursor = Cursors.Default
    End Function

    ''' <summary>
    ''' Clears the shared browse variables first, so an earlier selection cannot carry over. Only
    ''' the key "trno" (any case) opens the browse dialog, with transaction code "APB"; any other
    ''' key returns myvar2 unchanged.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim strOri As String = ""
        Dim dsTemp As New DataSet
        Select Case LCase(myvar1)
            Case "trno"
                Dim FrmBrowse1 As New FrmBrowse1
                FrmBrowse1.strtransaksi = "APB"
                FrmBrowse1.ShowDialog()
                FrmBrowse1.Dispose()
                ' An empty mybrw1 after the dialog closes means no pick, so the caller's text is
                ' kept.
                If mybrw1 <> "" Then myvar2 = mybrw1
        End Select
        Return myvar2
    End Function


    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub FrmPembayaranPrint_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ReleaseReport()
    End Sub

    ''' <summary>
    ''' Detaches the report from the viewer before closing and disposing it. A source that isn't a
    ''' ReportDocument is only detached.
    ''' </summary>
    Private Sub ReleaseReport()
        Dim oldRpt As ReportDocument = TryCast(CRptV.ReportSource, ReportDocument)
        CRptV.ReportSource = Nothing
        If oldRpt IsNot Nothing Then
            oldRpt.Close()
            oldRpt.Dispose()
        End If
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' Compared as numbers. An empty No. 2 with a filled
        ' No. 1 is rejected here. The full-branch query below is reached only when No. 1 is empty.
        If Val(TBoxByrNo2.Text.Trim) < Val(TBoxByrNo1.Text) Then
            ErrProv.SetError(TBoxByrNo1, strpes)
            TBoxByrNo1.Focus()
            Exit Sub
        End If
        Dim cn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim rptCreditNote1 As RptFrmPembayaran
        Dim ds As DSAP
        Dim strSqlP As String = ""
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        ds = New DSAP
        Dim strPrinted As String
        Dim nilaihpp, nilaijual, rph As Decimal
        Dim tgl, duedt As Date
        Try
            cn.Open()
            ' If either box is blank, the whole branch is listed in trno order; @trno1 and @trno2
            ' are still added but that query does not use them.
            If (TBoxByrNo1.Text.Trim = "" Or TBoxByrNo2.Text.Trim = "") Then
                strSqlP = "select a.`trno`,a.`trdate`,a.`po_cons`,a.`po_no`,a.`pembayaran`,a.`Remarks`,a.`dt_due_pay`,a.`po_sup`,b.`name` "
                strSqlP = strSqlP + "from trhapfa a,master_supplier b where a.`branch`=b.`branch` AND a.`cd_sup`=b.`code` AND a.`branch`=@branch " + _
                                    "order by a.`trno`"
            Else
                strSqlP = "select a.`trno`,a.`trdate`,a.`po_cons`,a.`po_no`,a.`pembayaran`,a.`Remarks`,a.`dt_due_pay`,a.`po_sup`,b.`name` "
                ' BETWEEN includes both ends, and it compares the trno column with the raw box
                ' text.
                strSqlP = strSqlP + "from trhapfa a,master_supplier b where a.`branch`=b.`branch` AND a.`cd_sup`=b.`code` AND a.`branch`=@branch" & _
                                    " AND (a.`trno` BETWEEN @trno1 AND @trno2) order by a.`trno`"
            End If
            Dim cmd As New MySqlCommand(strSqlP, cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@trno1", TBoxByrNo1.Text)
            cmd.Parameters.AddWithValue("@trno2", TBoxByrNo2.Text)
            Dim dr As MySqlDataReader
            dr = cmd.ExecuteReader
            Dim _Trno, _PoCons, _PoNo, _PoSUP, _nmsup, _remarks As String

            ' Cleared before filling so rows don't pile up across repeated previews.
            ds.Tables(0).Clear()
            Do While dr.Read
                ' A null trno still gets the prefix, giving "X." with nothing after the dot.
                _Trno = strcons & "." & IIf(IsDBNull(dr!trno) = True, "", dr!trno)
                ' A null dt_due_pay is read as an empty date and prints as blank.
                tgl = dr!trdate
                duedt = IIf(IsDBNull(dr.Item("dt_due_pay")), Nothing, dr.Item("dt_due_pay"))
                _PoNo = IIf(IsDBNull(dr!po_no) = True, "", dr!po_no)
                _nmsup = IIf(IsDBNull(dr!name) = True, "", dr!name)
                _PoCons = IIf(IsDBNull(dr!po_cons) = True, "", dr!po_cons)
                _PoSUP = IIf(IsDBNull(dr!po_sup) = True, "", dr!po_sup)
                _remarks = IIf(IsDBNull(dr!remarks) = True, "", dr!remarks)
                rph = IIf(IsDBNull(dr!pembayaran) = True, 0, dr!pembayaran)
                Dim drow As DataRow
                drow = ds.Tables(0).NewRow
                drow.Item(0) = _Trno
                drow.Item(1) = tgl
                drow.Item(2) = _nmsup
                drow.Item(3) = _PoSUP
                ' Joins po_cons and po_no with a dot, so "A" and "12" become "A.12".
                drow.Item(4) = _PoCons & "." & _PoNo
                drow.Item(5) = _remarks
                ' Stores DBNull rather than duedt, so a missing due date stays null in the table.
                drow.Item(6) = IIf(IsDBNull(dr.Item("dt_due_pay")), DBNull.Value, duedt)
                drow.Item(7) = rph
                ds.Tables(0).Rows.Add(drow)
            Loop
            dr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        cn.Close()

        ' Frees the previous report before a new one is created, so repeated previews don't hold
        ' open documents.
        ReleaseReport()
        rptCreditNote1 = New RptFrmPembayaran
        ' The date and time parts are zero-padded. Month 3, day 7 gives "0307", and 9:05:07
        ' gives "090507".
        strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) _
                    & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' The data source is set before the "strprinted" parameter value is applied.
        rptCreditNote1.SetDataSource(ds)
        rptCreditNote1.SetParameterValue("strprinted", strPrinted)

        CRptV.Visible = True
        ' Disposes any other source still attached before the new report is assigned.
        If CRptV.ReportSource IsNot rptCreditNote1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptCreditNote1
        If intfprint = 1 Then
            CRptV.ShowPrintButton = True
        Else
            CRptV.ShowPrintButton = False
        End If


        Me.Cursor = Cursors.Default
    End Sub

End Class
