' Prints received-payment transactions for the current branch as a Crystal Reports preview, either
' one line per payment or one line per paid document. On load the form copies the customer,
' supplier, branch and sales lists, plus the APA/INV entries of master_transaction, into in-memory
' tables. When the user picks a payment number range, those tables turn stored codes into names.
' The two number boxes take typed, browsed or validated payment numbers. The preview button
' queries trharfa, adding trdarfa for detail, and fills the DTPenerimaan table of a DSAR dataset.
' That table then becomes the data source of one of two report classes, which is shown in CRptV.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Public Class FrmPenerimaanPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim strformcode As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' The lookup tables are filled once in Load and only read in BtnPreview_Click. Their columns
    ''' are unnamed and read by position: 0 is the code and 1 is the name.
    ''' </summary>
    Dim DtCust As New DataTable
    Dim DtSup As New DataTable
    Dim DtBra As New DataTable
    ''' <summary>
    ''' Positions are 0 = constanta, 1 = name, 2 = code. BtnPreview_Click matches a detail's
    ''' inv_cons against position 0 and reads position 2.
    ''' </summary>
    Dim DtCons As New DataTable
    Dim DtSales As New DataTable
    ''' <summary>
    ''' strcons is put in front of every payment number in the report, joined by a dot.
    ''' </summary>
    Public strcons, strcons1 As String
    ''' <summary>
    ''' Only the value 1 shows the viewer's print button; any other value hides it.
    ''' </summary>
    Public intfprint As Integer
    Private Sub FrmPenerimaanPrint_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Focus is set on every activation, so returning to this MDI child always puts the cursor
        ' back in the start-number box.
        TBoxByrNo1.Focus()
    End Sub
    Private Sub FrmPenerimaanPrint_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Assumes the form is opened as an MDI child of FrmMain; the width is capped at 900 but
        ' shrinks to fit a narrower parent.
        Dim MdiF As FrmMain = CType(Me.MdiParent, FrmMain)
        If MdiF.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MdiF.Width, 504)
        End If
        ' Only captions are set, so the columns get default names and every later access uses
        ' column indexes rather than names.
        Dim col1 As New DataColumn
        Dim col2 As New DataColumn
        Dim col3 As New DataColumn
        Dim col4 As New DataColumn
        Dim col5 As New DataColumn
        Dim col6 As New DataColumn
        Dim col7 As New DataColumn
        Dim col8 As New DataColumn
        col1.Caption = "Kode"
        col2.Caption = "Nama"
        col3.Caption = "Kode"
        col4.Caption = "Nama"
        col5.Caption = "Kode"
        col6.Caption = "Nama"
        col7.Caption = "Kode"
        col8.Caption = "Nama"
        DtCust.Columns.Add(col1)
        DtCust.Columns.Add(col2)
        DtBra.Columns.Add(col3)
        DtBra.Columns.Add(col4)
        DtSup.Columns.Add(col5)
        DtSup.Columns.Add(col6)
        DtSales.Columns.Add(col7)
        DtSales.Columns.Add(col8)

        Dim col9 As New DataColumn
        Dim col10 As New DataColumn
        Dim col11 As New DataColumn
        col9.Caption = "Constanta"
        col10.Caption = "Nama"
        col11.Caption = "Code"
        DtCons.Columns.Add(col9)
        DtCons.Columns.Add(col10)
        DtCons.Columns.Add(col11)

        Dim conn As New MySqlConnection
        Dim mydr As MySqlDataReader
        Dim cn, cn1 As String
        Dim cd, cd1 As String
        Dim nm, nm1 As String
        Dim myrow As DataRow
        Dim myrow1 As DataRow
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' All five lookups share one Try on one connection. If any query fails, the message is
        ' shown and every later table stays empty, so the preview prints codes instead of names.
        Try
            conn.Open()
            ' Only APA and INV rows are loaded; a detail whose inv_cons matches none of them gets
            ' the opening-balance label in the report.
            mySQL = "select `constanta`, `name`,`code` from `master_transaction` where (`code`='APA' or `code`='INV') order by `constanta` desc"
            myCommand = New MySqlCommand(mySQL, conn)
            mydr = myCommand.ExecuteReader
            Do While mydr.Read
                cn1 = IIf(IsDBNull(mydr("constanta")), "", mydr("constanta")) 'constata 
                nm1 = IIf(IsDBNull(mydr("name")), "", mydr("name")) 'nama a.r/a.p
                cd1 = IIf(IsDBNull(mydr("code")), "", mydr("code")) 'code a.r/a.p
                myrow1 = DtCons.NewRow
                myrow1(0) = cn1
                myrow1(1) = nm1
                myrow1(2) = cd1
                DtCons.Rows.Add(myrow1)
            Loop
            mydr.Close()

            'PELANGGAN
            mySQL = "select name, code,sales from master_customer " _
            & "where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, conn)
            ' Every lookup except the transaction list is limited to the current branch in
            ' strgbra, matching the branch filter used on the payment data.
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydr = myCommand.ExecuteReader
            Do While mydr.Read
                cd = IIf(IsDBNull(mydr("code")), "", mydr("code"))
                nm = IIf(IsDBNull(mydr("name")), "", mydr("name"))
                myrow = DtCust.NewRow
                myrow(0) = cd
                myrow(1) = nm
                DtCust.Rows.Add(myrow)
            Loop
            mydr.Close()

            'SUPPLIER
            mySQL = "select name, code from master_supplier " _
            & "where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydr = myCommand.ExecuteReader
            Do While mydr.Read
                cd = IIf(IsDBNull(mydr("code")), "", mydr("code"))
                nm = IIf(IsDBNull(mydr("name")), "", mydr("name"))
                myrow = DtSup.NewRow
                myrow(0) = cd
                myrow(1) = nm
                DtSup.Rows.Add(myrow)
            Loop
            mydr.Close()
            'CABANG
            mySQL = "select name, code from master_branch " _
            & "where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydr = myCommand.ExecuteReader
            Do While mydr.Read
                cd = IIf(IsDBNull(mydr("code")), "", mydr("code"))
                nm = IIf(IsDBNull(mydr("name")), "", mydr("name"))
                myrow1 = DtBra.NewRow
                myrow1(0) = cd
                myrow1(1) = nm
                DtBra.Rows.Add(myrow1)
            Loop
            mydr.Close()
            mySQL = "select name, code from master_sales " _
            & "where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mydr = myCommand.ExecuteReader
            Do While mydr.Read
                cd = IIf(IsDBNull(mydr("code")), "", mydr("code"))
                nm = IIf(IsDBNull(mydr("name")), "", mydr("name"))
                myrow = DtSales.NewRow
                myrow(0) = cd
                myrow(1) = nm
                DtSales.Rows.Add(myrow)
            Loop
            mydr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Closed outside the Try so the connection is released whether or not a query threw.
        conn.Close()
        TTips.SetToolTip(TBoxByrNo1, "<INPUT NO. Bayar> untuk panggil Transaksi Pembayaran yang sudah ada" & vbCrLf _
        & "<RightMouse> OR <F1> Daftar No. Pembayaran ")
        TTips.SetToolTip(TBoxByrNo2, "<INPUT NO. Bayar> untuk panggil Transaksi Pembayaran yang sudah ada" & vbCrLf _
        & "<RightMouse> OR <F1> Daftar No. Pembayaran ")
    End Sub
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' A height of exactly 30 counts as collapsed. The viewer's top padding follows the group
        ' box height, 130 for 122 and 44 for 30, so the report never sits under the panel.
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
    Private Sub TBoxByrNo1_MouseDown(sender As Object, e As MouseEventArgs) Handles TBoxByrNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click opens the browse dialog; the box keeps its text if nothing is picked.
            Me.TBoxByrNo1.Text = FBrw("trno", TBoxByrNo1.Text)
        End If
    End Sub
    Private Sub TBoxByrNo1_Keyup(sender As Object, e As KeyEventArgs) Handles TBoxByrNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            Me.TBoxByrNo1.Text = FBrw("trno", TBoxByrNo1.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            ' A blank box is not checked and focus simply moves on, which leaves the range
            ' open-ended.
            If TBoxByrNo1.Text.Trim <> "" Then
                ' When the number is not found in trharfa for this branch, the box is cleared and
                ' focus stays, so the user cannot continue with an unknown number.
                If FTampil1(TBoxByrNo1.Text) = False Then
                    ErrProv.SetError(TBoxByrNo1, "No. Terima tidak ketemu")
                    TBoxByrNo1.Text = ""
                    TBoxByrNo1.Focus()
                    Exit Sub
                Else
                    ' A valid start number is copied into the end box, so pressing Enter twice
                    ' selects a single payment.
                    TBoxByrNo2.Text = TBoxByrNo1.Text
                End If
            End If
            TBoxByrNo2.Focus()
        End If
    End Sub
    Private Sub TBoxByrNo2_MouseDown(sender As Object, e As MouseEventArgs) Handles TBoxByrNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.TBoxByrNo2.Text = FBrw("trno", TBoxByrNo2.Text)
        End If
    End Sub
    Private Sub TBoxByrNo2_Keyup(sender As Object, e As KeyEventArgs) Handles TBoxByrNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            Me.TBoxByrNo2.Text = FBrw("trno", TBoxByrNo2.Text)
        End If
        If e.KeyCode = Keys.Return Then
            ' Same check as the start box, but nothing is copied and focus moves to the preview
            ' button.
            If TBoxByrNo2.Text.Trim <> "" Then
                If FTampil1(TBoxByrNo2.Text) = False Then
                    ErrProv.SetError(TBoxByrNo2, "No. Terima tidak ketemu")
                    TBoxByrNo2.Text = ""
                    TBoxByrNo2.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' The mybrw values are shared with the browse form, so they are cleared first to keep an
        ' earlier pick from being returned when the dialog closes without a choice.
        mybrw1 = "" : mybrw2 = "" : mybrw3 = "" : mybrw4 = "" : mybrwcol1 = "" : mybrwcol2 = "" : mybrwcol3 = ""
        Dim strsqlx As String = ""
        Dim myds As New DataSet
        Dim myFormBrw1 As FrmBrowse1
        ' Only "trno" opens a dialog; any other key returns myvar2 unchanged.
        Select Case LCase(myvar1)
            Case "trno"
                myFormBrw1 = New FrmBrowse1
                ' APN tells the browse form which transaction list to offer.
                myFormBrw1.strtransaksi = "APN"
                myFormBrw1.ShowDialog()
                ' The dialog reports its choice through mybrw1; an empty value keeps the caller's
                ' text.
                If mybrw1 <> "" Then myvar2 = mybrw1
        End Select
        Return myvar2
    End Function
    ''' <summary>
    ''' Returns True only when the count query finds at least one trharfa row for this branch and
    ''' number. A database error shows a message and leaves the count at 0, so it also yields False.
    ''' </summary>
    Private Function FTampil1(ByVal strByrno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim conn As New MySqlConnection
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim mydr As MySqlDataReader
        Dim strSql As String = ""
        Dim myCount As Integer = 0
        Dim myabc As Boolean = False
        Dim myCmd As MySqlCommand
        strSql = "select count(`trno`) as jlh from trharfa where `branch`=@branch and `trno` =@trno"
        Try
            conn.Open()
            myCmd = New MySqlCommand(strSql, conn)
            myCmd.Parameters.AddWithValue("@branch", strgbra)
            myCmd.Parameters.AddWithValue("@trno", strByrno)
            mydr = myCmd.ExecuteReader
            Do While mydr.Read
                ' A COUNT query returns exactly one row, so the loop runs once and a null count is
                ' treated as 0.
                myCount = IIf(IsDBNull(mydr("jlh")), 0, mydr("jlh"))
            Loop
            mydr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        conn.Close()
        If myCount > 0 Then
            myabc = True
        End If
        Me.Cursor = Cursors.Default
        Return myabc
    End Function
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' This compares numbers. An empty end number with a
        ' filled start number always stops the preview here.
        If Val(TBoxByrNo2.Text.Trim) < Val(TBoxByrNo1.Text) Then
            ErrProv.SetError(TBoxByrNo1, "No. Terima akhir lebih kecil dari No. Terima awal")
            TBoxByrNo1.Focus()
            Exit Sub
        End If

        Dim mycn As New MySqlConnection
        Dim MyQry As String = ""
        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim dsr As New DSAR
        Try
            Dim myCmd As MySqlCommand
            Dim mydr As MySqlDataReader
            Dim kdJual, kdCstm, kdSales, nmsales, diskripsi As String
            Dim kdNoRef As String
            Dim Tgljt As Date
            Dim cash, ebank, tunai, pembayaran As Decimal
            Dim CN, CD, TCD, nama, typec, noref, nournt, nodisk As String
            Dim tgl As Date
            Dim myrow1 As DataRow
            Dim Invc As String

            mycn.Open()

            ' RBtn1 reads payment headers only, one row per payment. If either box is blank the
            ' range is dropped and every payment of the branch is read.
            If RBtn1.Checked = True Then
                If TBoxByrNo1.Text.Trim = "" Or TBoxByrNo2.Text.Trim = "" Then
                    MyQry = "select `trno`,`trdate`,`cash`,`ebank`,`penerimaan`,`Remarks`,`cd_sales` "
                    MyQry = MyQry & "from trharfa where `branch`=@branch order by `trno`"
                Else
                    MyQry = "select `trno`,`trdate`,`cash`,`ebank`,`penerimaan`,`Remarks`,`cd_sales` "
                    MyQry = MyQry & "from trharfa where `branch`=@branch AND (`trno` BETWEEN @trno1" _
                            & " AND @trno2) order by `trno`"
                End If
            End If

            ' RBtn2 joins header and detail on branch and trno, giving one row per paid document,
            ' ordered by payment then reference.
            If RBtn2.Checked = True Then
                If TBoxByrNo1.Text.Trim = "" Or TBoxByrNo2.Text.Trim = "" Then
                    MyQry = "select a.`trno`,a.`trdate`,b.`inv_cons`,b.`inv_no`,b.`cash`,b.`ebank`,a.`penerimaan`,a.`Remarks`,b.`type_cust`,b.`cd_cust`,b.`dt_due_pay`,b.`noref`,b.`pembayaran`,a.`cd_sales` "
                    MyQry = MyQry & "from trharfa a,trdarfa b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch order by a.`trno`,b.`noref`"
                Else
                    MyQry = "select a.`trno`,a.`trdate`,b.`inv_cons`,b.`inv_no`,b.`cash`,b.`ebank`,a.`penerimaan`,a.`Remarks`,b.`type_cust`,b.`cd_cust`,b.`dt_due_pay`,b.`noref`,b.`pembayaran`,a.`cd_sales` "
                    MyQry = MyQry & "from trharfa a,trdarfa b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch AND (a.`trno` BETWEEN @trno1" _
                            & " AND @trno2) order by a.`trno`,b.`noref`"
                End If
            End If

            myCmd = New MySqlCommand(MyQry, mycn)
            myCmd.Parameters.AddWithValue("@branch", strgbra)
            ' Both range parameters are always added; the queries without BETWEEN simply do not
            ' use them.
            myCmd.Parameters.AddWithValue("@trno1", TBoxByrNo1.Text)
            myCmd.Parameters.AddWithValue("@trno2", TBoxByrNo2.Text)
            mydr = myCmd.ExecuteReader
            ' These are set once before the loop. In header mode they stay empty, so column 2 is
            ' blank, column 3 is just "." and the name lookup below is skipped.
            CD = ""
            typec = ""
            Invc = ""
            nournt = ""
            ' Cleared before reading, so a failed query yields an empty report rather than rows
            ' from the previous preview.
            dsr.Tables("DTPenerimaan").Clear()
            Do While mydr.Read
                ' With strcons "PN" and trno "0001" this gives "PN.0001".
                kdJual = strcons & "." & IIf(IsDBNull(mydr("trno")), "", mydr("trno"))
                tgl = mydr("trdate") 'tgl piutang
                kdSales = IIf(IsDBNull(mydr("cd_sales")), "", mydr("cd_sales"))
                diskripsi = IIf(IsDBNull(mydr("remarks")), "", mydr("remarks"))
                ' The column names cross over here: cash takes penerimaan and goes to report
                ' column 7, while tunai takes the cash column and goes to column 12.
                cash = IIf(IsDBNull(mydr("penerimaan")), 0, mydr("penerimaan"))
                tunai = IIf(IsDBNull(mydr("cash")), 0, mydr("cash"))
                ebank = IIf(IsDBNull(mydr("ebank")), 0, mydr("ebank"))
                noref = ""
                pembayaran = 0
                If RBtn2.Checked = True Then
                    ' Tgljt is only set in detail mode; in header mode it keeps the Date default,
                    ' which is written to column 6.
                    Tgljt = mydr("dt_due_pay")
                    CD = IIf(IsDBNull(mydr("cd_cust")), "", mydr("cd_cust"))
                    typec = IIf(IsDBNull(mydr("type_cust")), "", mydr("type_cust"))
                    noref = IIf(IsDBNull(mydr("noref")), "", mydr("noref"))
                    pembayaran = IIf(IsDBNull(mydr("pembayaran")), 0, mydr("pembayaran"))
                    Invc = IIf(IsDBNull(mydr("inv_cons")), "", mydr("inv_cons"))
                    nournt = IIf(IsDBNull(mydr("inv_no")), "", mydr("inv_no"))
                End If

                ' type_cust chooses the lookup that turns cd_cust into a name: 1 branch, 2
                ' supplier, 3 customer, 4 sales. If no code matches, or the type is anything else,
                ' the raw code is printed.
                Select Case typec
                    Case "1"
                        For i = 0 To DtBra.Rows.Count - 1
                            If CD = DtBra.Rows(i)(0) Then CD = DtBra.Rows(i)(1) : Exit For
                        Next
                    Case "2"
                        For i = 0 To DtSup.Rows.Count - 1
                            If CD = DtSup.Rows(i)(0) Then CD = DtSup.Rows(i)(1) : Exit For
                        Next
                    Case "3"
                        For i = 0 To DtCust.Rows.Count - 1
                            If CD = DtCust.Rows(i)(0) Then CD = DtCust.Rows(i)(1) : Exit For
                        Next
                    Case "4"
                        For i = 0 To DtSales.Rows.Count - 1
                            If CD = DtSales.Rows(i)(0) Then CD = DtSales.Rows(i)(1) : Exit For
                        Next
                End Select
                nama = ""
                ' nama receives the code column, not the name, of the matching master_transaction
                ' row, so only an inv_cons belonging to an INV entry yields "INV".
                For i = 0 To DtCons.Rows.Count - 1
                    If Invc = DtCons.Rows(i)(0) Then nama = DtCons.Rows(i)(2) : Exit For
                Next
                ' The salesperson code is replaced by its name from the sales lookup, or kept as
                ' is when not found.
                For i = 0 To DtSales.Rows.Count - 1
                    If kdSales = DtSales.Rows(i)(0) Then kdSales = DtSales.Rows(i)(1) : Exit For
                Next
                ' Columns are filled by position and must match the order in DSAR's DTPenerimaan,
                ' which both report classes read. Column 4 is always left empty.
                myrow1 = dsr.Tables("DTPenerimaan").NewRow
                myrow1(0) = kdJual
                myrow1(1) = tgl
                myrow1(2) = CD                              'piutang
                myrow1(3) = Invc & "." & nournt              'piutang
                myrow1(4) = ""            'piutang
                myrow1(5) = diskripsi
                myrow1(6) = Tgljt
                myrow1(7) = cash
                myrow1(8) = noref
                myrow1(9) = pembayaran
                myrow1(11) = kdSales
                myrow1(12) = tunai
                myrow1(13) = ebank
                ' Column 10 is the label for the document number: anything not resolved to INV,
                ' including APA and unmatched constants, is shown as an opening A/R balance.
                If nama = "INV" Then
                    myrow1.Item(10) = "No. INV"
                Else
                    myrow1.Item(10) = "No. Saldo Awal (A/R)"
                End If
                dsr.Tables("DTPenerimaan").Rows.Add(myrow1)
            Loop

            mydr.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)

        End Try
        ' The report is still built after a failed query, showing whatever rows were added before
        ' the error.
        mycn.Close()
        If RBtn1.Checked = True Then
            Dim rpt1 As New RptFrmPenerimaan
            ' Stamp format is user\yyyyMMdd\time. Month, day, hours, minutes and seconds are
            ' padded to two digits, so 9:05:07 becomes "090507".
            Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year.ToString & Strings.Right("00" & Now.Month.ToString, 2) & Strings.Right("00" & Now.Day.ToString, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            rpt1.SetDataSource(dsr)
            rpt1.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            ' The viewer's previous report is disposed before being replaced, so repeated previews
            ' do not keep earlier report objects and their resources alive.
            If CRptV.ReportSource IsNot rpt1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rpt1
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If
        End If
        If RBtn2.Checked = True Then
            ' The detail report class takes the same dataset and print stamp; only its layout
            ' differs from the header report.
            Dim rpt2 As New RptFrmPenerimaan1
            Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year.ToString & Strings.Right("00" & Now.Month.ToString, 2) & Strings.Right("00" & Now.Day.ToString, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            rpt2.SetDataSource(dsr)
            rpt2.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            ' Same disposal and print-button handling as the header report above.
            If CRptV.ReportSource IsNot rpt2 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rpt2
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If
        End If
        ' Reset only here at the end; the early range check exits before the wait cursor is set.
        Me.Cursor = Cursors.Default
    End Sub
End Class
