' Lets the user pick a range of stock-opname transaction numbers and previews them as a Crystal
' report. Each typed number is checked with FTampil1 against the header table for the current
' branch. FBrw opens a modal browse list. BtnPreview_Click joins headers, details and product
' names, copies the rows into the dtsop table of a DSWH dataset, and binds that to an RptFrmSOP
' report with a "Printed by" stamp. The caller is expected to set strcons and intfprint before
' preview, and connection details come from shared globals (Strsvr, strusr, strpass, StrdbMain,
' strgbra).
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Public Class FrmSOPPrint
    ''' <summary>
    ''' NorneMex1 supplies the MySQL connections through F_con, which both queries use.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' strcons is put in front of each transaction number in the report, so strcons "SO" and trno
    ''' 15 give "SO.15". intfprint = 1 turns on the viewer's print button.
    ''' </summary>
    Public strcons As String
    Public intfprint As Integer

    Private Sub FrmSOPPrint_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        TBoxNo1.Focus()
    End Sub

    Private Sub FrmSOPPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is 900 wide unless the MDI parent is narrower, in which case it takes the
        ' parent's width. The height is always 504.
        With CType(Me.MdiParent, FrmMain)
            If .Width >= 900 Then
                Me.Size = New System.Drawing.Size(900, 504)
            Else
                Me.Size = New System.Drawing.Size(.Width, 504)
            End If
        End With
        TTips.SetToolTip(Me.TBoxNo1, "<INPUT NO. Stok Opname> untuk panggil No. Stok Opname yang sudah ada" & vbCrLf & _
        "<RightMouse> OR <F1> Daftar No. Stok Opname ")
        TTips.SetToolTip(Me.TBoxNo2, "<INPUT NO. Stok Opname> untuk panggil No. Stok Opname yang sudah ada" & vbCrLf & _
     "<RightMouse> OR <F1> Daftar No. Stok Opname ")

    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter box between collapsed (30) and expanded (122). The viewer's top
        ' padding moves with it so the report is not hidden under the box.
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

    Private Sub TBoxNo1_MouseDown(sender As Object, e As MouseEventArgs) Handles TBoxNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click opens the browse list and replaces the text only if a number was
            ' chosen.
            TBoxNo1.Text = FBrw("trno", TBoxNo1.Text)
        End If
    End Sub

    ''' <summary>
    ''' On Enter, an empty box skips validation and moves on. An unknown number is cleared and focus
    ''' stays here. A found number is also copied into TBoxNo2, so a single entry makes a one-number
    ''' range.
    ''' </summary>
    Private Sub TBoxSANo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo1.KeyUp
        If e.KeyCode = Keys.F1 Then TBoxNo1.Text = FBrw("trno", TBoxNo1.Text)
        If e.KeyCode = Keys.Enter Then
            If TBoxNo1.Text.Trim <> "" Then
                If Not FTampil1(TBoxNo1.Text) Then
                    ErrProv.SetError(TBoxNo1, "No. Stok Opname tidak ketemu")
                    TBoxNo1.Text = ""
                    TBoxNo1.Focus()
                    Exit Sub
                Else
                    TBoxNo2.Text = TBoxNo1.Text
                End If
            End If
            TBoxNo2.Focus()
        End If
    End Sub

    Private Sub TBoxNo2_MouseDown(sender As Object, e As MouseEventArgs) Handles TBoxNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo2.Text = FBrw("trno", TBoxNo2.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same validation as TBoxNo1, but a valid or empty entry moves focus to the preview button and
    ''' nothing is copied back.
    ''' </summary>
    Private Sub TBoxNo2_Keyup(sender As Object, e As KeyEventArgs) Handles TBoxNo2.KeyUp
        If e.KeyCode = Keys.F1 Then TBoxNo2.Text = FBrw("trno", TBoxNo2.Text)
        If e.KeyCode = Keys.Enter Then
            If TBoxNo2.Text.Trim <> "" Then
                If Not FTampil1(TBoxNo2.Text) Then
                    ErrProv.SetError(TBoxNo2, "No. Stok Opname tidak ketemu")
                    TBoxNo2.Text = ""
                    TBoxNo2.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears the shared mybrw slots before showing the dialog, so a stale choice from an earlier
    ''' browse cannot be returned. For "trno" it shows FrmBrowse1 modally for "WSO" transactions. It
    ''' returns mybrw1 if the dialog filled it, otherwise the original text. Any other myvar1
    ''' returns myvar2 unchanged.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        Dim MyBrw As FrmBrowse1
        Dim DS As DataSet
        Dim strCode As String = ""

        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        DS = New DataSet

        Select Case LCase(myvar1)
            Case "trno"
                MyBrw = New FrmBrowse1
                MyBrw.strTransaksi = "WSO"
                MyBrw.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
        End Select
        Return myvar2
    End Function

    ''' <summary>
    ''' Returns True only when at least one header row matches both the current branch and the given
    ''' number.
    ''' </summary>
    Private Function FTampil1(ByVal strSAno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim cono As New MySqlConnection
        Dim readerx As MySqlDataReader
        Dim MyComx As MySqlCommand
        Dim strsql As String
        Dim IaDa As Integer = 0
        Dim strSa As String

        FTampil1 = False
        'try to read from MySQL database - select statement
        strSa = ""

        cono = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        strsql = "select count(`trno`) as jlh from trhsopfa where `branch`=@branch and `trno` =@trno"
        IaDa = 0

        ' If the query throws, a message is shown and IaDa stays 0, so the function returns False
        ' as if the number did not exist.
        Try
            cono.Open()
            MyComx = New MySqlCommand(strsql, cono)
            MyComx.Parameters.AddWithValue("@branch", strgbra)
            MyComx.Parameters.AddWithValue("@trno", strSAno)
            readerx = MyComx.ExecuteReader()
            While readerx.Read()
                IaDa = IIf(IsDBNull(readerx("jlh")) = True, 0, readerx("jlh"))
            End While
            readerx.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Runs after the Try block, so the connection is closed whether or not the query
        ' succeeded.
        cono.Close()
        If IaDa > 0 Then
            FTampil1 = True
        End If

        Me.Cursor = Cursors.Default
    End Function

    Private Sub Btnexit_Click(sender As Object, e As EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the range, builds the dataset from the database, then binds a new report to the
    ''' viewer.
    ''' </summary>
    Private Sub BtnPreview_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click
        Dim cono As MySqlConnection
        Dim readerx As MySqlDataReader
        Dim MyReport1 As RptFrmSOP
        Dim Dx As DSWH
        Dim MyComx As MySqlCommand
        Dim rxstamp, strsql As String
        Dim drow As DataRow
        Dim fnobti As Integer
        Dim aastr, rtdtval, rtdtpick As String
        Dim rxd As DateTime
        Dim i, j, k, l, m, n, o, p, q As Decimal
        Dim trho, trdo As Integer

        trho = 0 : trdo = 0
        ' Both boxes are converted to Integer, and an empty box counts as 0. "From 10 to 9" is
        ' rejected. "From 5" with an empty "to" gives 0 < 5 and is rejected too. An empty "from"
        ' with "to 7" passes, and the query then falls back to all transactions.
        If TBoxNo1.Text.Trim <> "" Then trho = TBoxNo1.Text.Trim
        If TBoxNo2.Text.Trim <> "" Then trdo = TBoxNo2.Text.Trim
        If trdo < trho Then
            ErrProv.SetError(TBoxNo1, "No. SOP Sampai tidak boleh lebih kecil dari No. SOP Dari")
            TBoxNo1.Focus()
            Exit Sub
        End If

        cono = New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        If intfprint = 1 Then
            Me.CRptV.ShowPrintButton = True
        Else
            Me.CRptV.ShowPrintButton = False
        End If
        strsql = ""
        cono = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dx = New DSWH

        Try
            cono.Open()
            ' If either box is empty, every transaction of the branch is listed. Otherwise BETWEEN
            ' includes both ends.
            If TBoxNo1.Text.Trim = "" Or TBoxNo2.Text.Trim = "" Then
                strsql = "select a.`trno`,a.`trdate`,a.`Remarks`,c.`desc` as `product`,b.`colli`,b.`hpp_price`,b.`qty_pos`,b.`qty_wh`,b.`qty_sales`," & _
                    "b.`qty_outlet`,b.`qty_jual`,b.`qty_pameran`,b.`qty_lain`,b.`qty_selisih` "
                strsql = strsql & "from trhsopfa a,trdsopfa b,`master_product` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and a.`branch`=" & _
                    "@branch order by a.`trno`"
            Else
                strsql = "select a.`trno`,a.`trdate`,a.`Remarks`,c.`desc` as `product`,b.`colli`,b.`hpp_price`,b.`qty_pos`,b.`qty_wh`,b.`qty_sales`," & _
                    "b.`qty_outlet`,b.`qty_jual`,b.`qty_pameran`,b.`qty_lain`,b.`qty_selisih` "
                strsql = strsql & "from trhsopfa a,trdsopfa b,`master_product` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and a.`branch`=" & _
                     "@branch AND (a.`trno` BETWEEN @trno1 AND @trno2) order by a.`trno`"
            End If
            MyComx = New MySqlCommand(strsql, cono)
            MyComx.Parameters.AddWithValue("@branch", strgbra)
            ' Both range parameters are always added, even when the chosen SQL has no range and
            ' does not use them.
            MyComx.Parameters.AddWithValue("@trno1", TBoxNo1.Text)
            MyComx.Parameters.AddWithValue("@trno2", TBoxNo2.Text)
            readerx = MyComx.ExecuteReader
            ' Clearing first keeps rows from an earlier preview from piling up in the dataset.
            Dx.Tables("dtsop").Clear()
            While readerx.Read
                ' A null trno becomes 0, which gives a label such as "SO.0".
                fnobti = IIf(IsDBNull(readerx.GetInt32("trno")), 0, readerx.GetInt32("trno"))
                aastr = Me.strcons & "." & fnobti
                rxd = readerx("trdate")
                rtdtpick = IIf(IsDBNull(readerx("remarks")), "", readerx("remarks"))
                rtdtval = IIf(IsDBNull(readerx("product")), "", readerx("product"))
                rxstamp = IIf(IsDBNull(readerx("colli")), "", readerx("colli"))

                n = IIf(IsDBNull(readerx("qty_pos")), 0, readerx("qty_pos"))
                q = IIf(IsDBNull(readerx("qty_wh")), 0, readerx("qty_wh"))
                o = IIf(IsDBNull(readerx("qty_sales")), 0, readerx("qty_sales"))
                l = IIf(IsDBNull(readerx("qty_outlet")), 0, readerx("qty_outlet"))
                j = IIf(IsDBNull(readerx("qty_jual")), 0, readerx("qty_jual"))
                m = IIf(IsDBNull(readerx("qty_pameran")), 0, readerx("qty_pameran"))
                m = IIf(IsDBNull(readerx("qty_pameran")), 0, readerx("qty_pameran"))
                k = IIf(IsDBNull(readerx("qty_lain")), 0, readerx("qty_lain"))
                p = IIf(IsDBNull(readerx("qty_selisih")), 0, readerx("qty_selisih"))
                i = IIf(IsDBNull(readerx("hpp_price")), 0, readerx("hpp_price"))
                ' Columns are filled by position, so their order must match the dtsop layout. The
                ' layout is branch name, label, date, remarks, product description, colli,
                ' hpp_price, then the qty_pos, qty_wh, qty_sales, qty_outlet, qty_jual,
                ' qty_pameran and qty_lain values.
                drow = Dx.Tables("dtsop").NewRow
                ' The branch column takes the text shown in the main form's branch box, not
                ' strgbra.
                drow(0) = FrmMain.TSCBoxBra.Text
                drow(1) = aastr
                drow(2) = rxd
                drow(3) = rtdtpick
                drow(4) = rtdtval
                drow(5) = rxstamp
                drow(6) = i
                drow(7) = n
                drow(8) = q
                drow(9) = o
                drow(10) = l
                drow(11) = j
                drow(12) = m
                drow(13) = k
                Dx.Tables("dtsop").Rows.Add(drow)
            End While
            readerx.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        ' The connection is closed after the Try block, so this also runs when the read fails. In
        ' that case the report shows whatever rows were added before the error.
        cono.Close()

        MyReport1 = New RptFrmSOP
        ' Stamp is user\yyyyMMdd\time. Month, day, hours, minutes and seconds are zero-padded,
        ' so 9:05:07 gives "090507".
        aastr = "Printed by: " & strusr.ToUpper.Trim & "\" & CStr(Now.Year) & Strings.Right("00" & CStr(Now.Month), 2) & Strings.Right("00" & CStr(Now.Day), 2) & _
        "\" & Strings.Right("00" & CStr(Now.TimeOfDay.Hours), 2) & Strings.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) & Strings.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)

        ' The data source is set before the parameter value, and the report gets a fresh dataset
        ' on every preview.
        MyReport1.SetDataSource(Dx)
        MyReport1.SetParameterValue("strprinted", aastr)
        Me.CRptV.Visible = True
        ' The previous report is disposed before it is replaced, so repeated previews do not keep
        ' old report objects alive.
        If Me.CRptV.ReportSource IsNot MyReport1 AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = MyReport1
        Me.Cursor = Cursors.Default
    End Sub

End Class
