' Lets the user choose a range of transaction numbers from trhposfa for the current branch and
' shows the matching orders in the CRptV report viewer. Each number box opens a browse list from
' FrmPOS.FBrw on F1 or right-click, and on Enter it checks that the number exists through
' FTampil1. BtnPreview_Click reads the company header and the order rows joined with supplier and
' branch data into a DSPOS dataset, binds it to RptFrmPOS with a "printed by" stamp and swaps it
' into the viewer. The public fields strpes, strcons and intfprint change the error text, the
' number prefix and the print buttons. Connection settings come from the shared Strsvr, strusr,
' strpass, StrdbMain, strgbra and strocom values.
Imports MySql.Data.MySqlClient
Public Class FrmPOSPrint
#Region "Local Variable"
    ''' <summary>
    ''' Both queries get their MySqlConnection from F_con on this object, built from the shared
    ''' server, user, password and database values.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' strpes is the error text set on the start box when the range is reversed. strcons is put
    ''' before each trno with a dot, so strcons "A" and trno "0012" print as "A.0012".
    ''' </summary>
    Public strpes, strcons As String
    ''' <summary>
    ''' Only the value 1 shows the viewer's print and export buttons. Any other value hides them,
    ''' including the default 0.
    ''' </summary>
    Public intfprint As Integer
#End Region

#Region "LOAD"
    ''' <summary>
    ''' Focus returns to the start box every time the form becomes active, not only on first load.
    ''' </summary>
    Private Sub FrmPOSPrint_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        TBoxPOSNo1.Focus()
    End Sub
    Private Sub FrmPOSPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form must be an MDI child of FrmMain. Without a parent, Fmain is Nothing and reading
        ' Width throws. The width is capped at 900, so a parent 1200 wide gives 900 and one 800
        ' wide gives 800. The height stays 504.
        Dim Fmain As FrmMain = Me.MdiParent
        If Fmain.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(Fmain.Width, 504)
        End If
        TTips.SetToolTip(Me.TBoxPOSNo1, "<INPUT NO. PO> untuk panggil POS yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. POS ")
        TTips.SetToolTip(Me.TBoxPOSNo2, "<INPUT NO. PO> untuk panggil POS yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. POS ")
    End Sub
#End Region

#Region "LBLClick"
    ''' <summary>
    ''' Toggles the filter panel between collapsed (30) and expanded (122). The viewer's top padding
    ''' moves with it (44 or 130) so the report stays below the panel. Any height other than 30
    ''' counts as expanded, so that click collapses the panel.
    ''' </summary>
    Private Sub Lblmin_Click(sender As Object, e As EventArgs) Handles Lblmin.Click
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
#End Region

#Region "Textbox"
    ''' <summary>
    ''' Whatever FBrw returns for "trno" and the current text replaces the box text, even if it is
    ''' empty. This does not validate the number; only Enter does.
    ''' </summary>
    Private Sub TBoxPOSNo1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TBoxPOSNo1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.TBoxPOSNo1.Text = FrmPOS.FBrw("trno", Me.TBoxPOSNo1.Text)
        End If
    End Sub
    Private Sub TBoxPOSNo1_Keyup(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TBoxPOSNo1.KeyUp
        If e.KeyCode = Keys.F1 Then Me.TBoxPOSNo1.Text = FrmPOS.FBrw("trno", Me.TBoxPOSNo1.Text)
        ' Enter with non-empty text checks the number through FTampil1. Enter on an empty box
        ' skips the check and just moves on to the end box.
        If e.KeyCode = Keys.Enter Then
            If Me.TBoxPOSNo1.Text.Trim <> "" Then
                If Not Me.FTampil1(Me.TBoxPOSNo1.Text) Then
                    ' When the number is not found, the error mark is set, the box is cleared and
                    ' focus stays here, so the end box is left unchanged.
                    Me.ErrProv.SetError(Me.TBoxPOSNo1, "No. PO Electric tidak ketemu")
                    Me.TBoxPOSNo1.Text = ""
                    Me.TBoxPOSNo1.Focus()
                    Exit Sub
                Else
                    Me.ErrProv.SetError(Me.TBoxPOSNo1, "")
                    ' Copying the start number makes a one-order range by default. The user can
                    ' still overwrite the end box.
                    Me.TBoxPOSNo2.Text = Me.TBoxPOSNo1.Text
                End If
            End If
            Me.TBoxPOSNo2.Focus()
        End If
    End Sub

    Private Sub TBoxPOSNo2_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TBoxPOSNo2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.TBoxPOSNo2.Text = FrmPOS.FBrw("trno", Me.TBoxPOSNo2.Text)
        End If
    End Sub
    ''' <summary>
    ''' Works like the start box, but it never touches the start box, and focus moves to the Preview
    ''' button after a valid or empty entry.
    ''' </summary>
    Private Sub TBoxPOSNo2_Keyup(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TBoxPOSNo2.KeyUp
        If e.KeyCode = Keys.F1 Then Me.TBoxPOSNo2.Text = FrmPOS.FBrw("trno", Me.TBoxPOSNo2.Text)
        If e.KeyCode = Keys.Enter Then
            If Me.TBoxPOSNo2.Text.Trim <> "" Then
                If Not Me.FTampil1(Me.TBoxPOSNo2.Text) Then
                    Me.ErrProv.SetError(Me.TBoxPOSNo2, "No. PO Electric tidak ketemu")
                    Me.TBoxPOSNo2.Text = ""
                    Me.TBoxPOSNo2.Focus()
                    Exit Sub
                Else
                    Me.ErrProv.SetError(Me.TBoxPOSNo2, "")
                End If
            End If
            Me.BtnPreview.Focus()
        End If
    End Sub
#End Region

#Region "Function"
    ''' <summary>
    ''' Returns True only if COUNT finds at least one trhposfa row with branch strgbra and exactly
    ''' this trno. A failed open or query shows a message, leaves intvalid at 0 and so returns
    ''' False, and the caller then also marks the number as not found.
    ''' </summary>
    Private Function FTampil1(ByVal strposno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim MyConn As New MySqlConnection
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim MyCommand As MySqlCommand
        Dim MyReader As MySqlDataReader
        Dim Stquery As String
        Dim Stmargin As String = ""
        Dim intvalid As Integer = 0
        Dim bolsts As Boolean = False
        Stquery = "select count(`trno`) as jlh from trhposfa where `branch`=@branch and `trno` =@trno"
        Try
            MyConn.Open()
            MyCommand = New MySqlCommand(Stquery, MyConn)
            MyCommand.Parameters.AddWithValue("@branch", strgbra)
            MyCommand.Parameters.AddWithValue("@trno", strposno)
            MyReader = MyCommand.ExecuteReader
            ' COUNT always returns a single row, so this loop runs once. A null count is read as
            ' 0.
            While MyReader.Read
                intvalid = IIf(IsDBNull(MyReader.Item("jlh")) = True, 0, MyReader.Item("jlh"))
            End While
            MyReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Closing after the Try block shuts the connection on both the success path and the error
        ' path.
        MyConn.Close()
        If intvalid > 0 Then bolsts = True
        Me.Cursor = Cursors.Default
        Return bolsts
    End Function
#End Region

#Region "Button"
    Private Sub Btnexit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub FrmPOSPrint_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the report bound to the viewer when the form closes, so the last preview's
        ' report object is released with the form.
        If TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
    End Sub
    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPreview.Click
        ' This compares numbers. An empty end box counts as 0, so a start
        ' with no end is rejected here. Only an empty start box gets past this with the end left
        ' empty.
        If Val(Me.TBoxPOSNo2.Text.Trim) < Val(Me.TBoxPOSNo1.Text) Then
            ' Val reads leading digits, so "0009" against "0012" compares 9 with 12 and is
            ' rejected. Text that does not start with a digit, such as "A12", reads as 0.
            Me.ErrProv.SetError(Me.TBoxPOSNo1, strpes)
            Me.TBoxPOSNo1.Focus()
            Exit Sub
        End If
        Dim MyConn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim strsql As String = ""
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' A new DSPOS each time. Its first table gets one row per order, and every row also
        ' carries the company header.
        Dim dsp As New DSPOS
        Dim StrPrint As String
        Dim MyCommand As MySqlCommand
        Dim MyReader As MySqlDataReader
        Try
            MyConn.Open()
            Dim strcoma As String = ""
            Dim strcoa1 As String = ""
            Dim strcoa2 As String = ""
            Dim strcoa3 As String = ""
            Dim strcoa4 As String = ""
            Dim strcoa5 As String = ""
            Dim strnames As String = ""
            Dim straddrs As String = ""
            Dim strcitys As String = ""
            Dim strzips As String = ""
            Dim strphones As String = ""
            Dim strfaxs As String = ""
            Dim strpersons As String = ""
            Dim strnameb As String = ""
            Dim straddrb As String = ""
            Dim strcityb As String = ""
            Dim strzipb As String = ""
            Dim strphoneb As String = ""
            Dim strfaxb As String = ""
            Dim strpersonb As String = ""
            Dim strtrno As String
            Dim strpo_no As String
            Dim strcd_sup As String
            Dim strcd_addr As String
            Dim strremark As String
            Dim strtypeppn As String
            Dim dbleqty As Decimal
            Dim dbleDisc As Decimal
            Dim dbleDisca As Decimal
            Dim dtptopup As Date
            Dim dtatrdate As Date
            ' Filled from the company row for strocom, and the last row wins if several match.
            ' When no row matches, the fields stay empty, including the phone and fax lines
            ' without their "Tlp. " and "Fax. " labels.
            strsql = "select `name`,`addr`,`city`,`zip`,`phone`,`fax` from master_company where `code`=@code"
            MyCommand = New MySqlCommand(strsql, MyConn)
            MyCommand.Parameters.AddWithValue("@code", strocom)
            MyReader = MyCommand.ExecuteReader
            While MyReader.Read
                strcoma = IIf(IsDBNull(MyReader.Item("name")) = True, "", MyReader.Item("name"))
                strcoa1 = IIf(IsDBNull(MyReader.Item("addr")) = True, "", MyReader.Item("addr"))
                strcoa2 = IIf(IsDBNull(MyReader.Item("city")) = True, "", MyReader.Item("city"))
                strcoa3 = IIf(IsDBNull(MyReader.Item("zip")) = True, "", MyReader.Item("zip"))
                strcoa4 = "Tlp. " & IIf(IsDBNull(MyReader.Item("phone")) = True, "", MyReader.Item("phone"))
                strcoa5 = "Fax. " & IIf(IsDBNull(MyReader.Item("fax")) = True, "", MyReader.Item("fax"))
            End While
            MyReader.Close()
            ' If either box is empty, every order of the branch is listed. After the range check
            ' above, this happens when the start box is empty, even if the end box holds a number.
            If Me.TBoxPOSNo1.Text.Trim = "" Or Me.TBoxPOSNo2.Text.Trim = "" Then
                strsql = "select a.`trno`,a.`trdate`,a.`po_no`,a.`cd_sup`,a.`cd_addr`,a.`Remarks`,a.`ppn_type`,a.`qty`,a.`dt_topup`,a.`disc`,a.`disca`,b.`name` as `names`,b.`addr` as `addrs`,b.`city` as `citys`,b.`zip` as `zips`,b.`phone` as `phones`,b.`fax` as `faxs`,b.`person` as `persons`,c.`name` as `nameb`,c.`addr` as `addrb`,c.`city` as `cityb`,c.`zip` as `zipb`,c.`phone` as `phoneb`,c.`fax` as `faxb`,c.`manager` as `personb` from trhposfa a,master_supplier b,master_branch c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`cd_sup`=b.`code` AND  a.`cd_addr`=c.`code` AND a.`branch`=@branch order by a.`trno`"
            Else
                ' BETWEEN includes both ends. The comma joins act as inner joins on branch plus
                ' cd_sup for the supplier and branch plus cd_addr for the branch record, so an
                ' order without both matches is left out of the report.
                strsql = "select a.`trno`,a.`trdate`,a.`po_no`,a.`cd_sup`,a.`cd_addr`,a.`Remarks`,a.`ppn_type`,a.`qty`,a.`dt_topup`,a.`disc`,a.`disca`,b.`name` as `names`,b.`addr` as `addrs`,b.`city` as `citys`,b.`zip` as `zips`,b.`phone` as `phones`,b.`fax` as `faxs`,b.`person` as `persons`,c.`name` as `nameb`,c.`addr` as `addrb`,c.`city` as `cityb`,c.`zip` as `zipb`,c.`phone` as `phoneb`,c.`fax` as `faxb`,c.`manager` as `personb` from trhposfa a,master_supplier b,master_branch c where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`cd_sup`=b.`code` AND  a.`cd_addr`=c.`code` AND a.`branch`=@branch and (a.`trno` BETWEEN @trno1 AND @trno2) order by a.`trno`"
            End If
            MyCommand = New MySqlCommand(strsql, MyConn)
            MyCommand.Parameters.AddWithValue("@branch", strgbra)
            MyCommand.Parameters.AddWithValue("@trno1", Me.TBoxPOSNo1.Text)
            MyCommand.Parameters.AddWithValue("@trno2", Me.TBoxPOSNo2.Text)
            MyReader = MyCommand.ExecuteReader
            dsp.Tables(0).Clear()
            While MyReader.Read()
                ' The same reader loop fills one dataset row per order, in trno order from the
                ' query.
                strtrno = strcons & "." & IIf(IsDBNull(MyReader.Item("trno")) = True, "", MyReader.Item("trno"))
                ' A null trdate or dt_topup is read as an empty date, and a null dt_topup prints
                ' as blank.
                dtatrdate = IIf(IsDBNull(MyReader.Item("trdate")) = True, Nothing, MyReader.Item("trdate"))
                dtptopup = IIf(IsDBNull(MyReader.Item("dt_topup")) = True, Nothing, MyReader.Item("dt_topup"))
                strpo_no = IIf(IsDBNull(MyReader.Item("po_no")) = True, "", MyReader.Item("po_no"))
                strcd_sup = IIf(IsDBNull(MyReader.Item("cd_sup")) = True, "", MyReader.Item("cd_sup"))
                strcd_addr = IIf(IsDBNull(MyReader.Item("cd_addr")) = True, "", MyReader.Item("cd_addr"))
                strremark = IIf(IsDBNull(MyReader.Item("remarks")) = True, "", MyReader.Item("remarks"))
                strtypeppn = IIf(IsDBNull(MyReader.Item("ppn_type")) = True, "", MyReader.Item("ppn_type"))
                ' Null qty, disc and disca become 0, so the report's numeric columns never receive
                ' null.
                dbleqty = IIf(IsDBNull(MyReader.Item("qty")) = True, 0, MyReader.Item("qty"))
                dbleDisc = IIf(IsDBNull(MyReader.Item("disc")) = True, 0, MyReader.Item("disc"))
                dbleDisca = IIf(IsDBNull(MyReader.Item("disca")) = True, 0, MyReader.Item("disca"))
                strnames = IIf(IsDBNull(MyReader.Item("names")) = True, "", MyReader.Item("names"))
                straddrs = IIf(IsDBNull(MyReader.Item("addrs")) = True, "", MyReader.Item("addrs"))
                strcitys = IIf(IsDBNull(MyReader.Item("citys")) = True, "", MyReader.Item("citys"))
                strzips = IIf(IsDBNull(MyReader.Item("zips")) = True, "", MyReader.Item("zips"))
                ' The "Tlp. " and "Fax. " labels are always added, so a null phone still prints as
                ' "Tlp. " alone.
                strphones = "Tlp. " & IIf(IsDBNull(MyReader.Item("phones")) = True, "", MyReader.Item("phones"))
                strfaxs = "Fax. " & IIf(IsDBNull(MyReader.Item("faxs")) = True, "", MyReader.Item("faxs"))
                strpersons = IIf(IsDBNull(MyReader.Item("persons")) = True, "", MyReader.Item("persons"))
                strnameb = IIf(IsDBNull(MyReader.Item("nameb")) = True, "", MyReader.Item("nameb"))
                straddrb = IIf(IsDBNull(MyReader.Item("addrb")) = True, "", MyReader.Item("addrb"))
                strcityb = IIf(IsDBNull(MyReader.Item("cityb")) = True, "", MyReader.Item("cityb"))
                strzipb = IIf(IsDBNull(MyReader.Item("zipb")) = True, "", MyReader.Item("zipb"))
                strphoneb = "Tlp. " & IIf(IsDBNull(MyReader.Item("phoneb")) = True, "", MyReader.Item("phoneb"))
                strfaxb = "Fax. " & IIf(IsDBNull(MyReader.Item("faxb")) = True, "", MyReader.Item("faxb"))
                strpersonb = IIf(IsDBNull(MyReader.Item("personb")) = True, "", MyReader.Item("personb"))
                Dim drdsp As DataRow
                ' Column positions must match the DSPOS table layout: 0–4 supplier, 5 number, 6–10
                ' branch, 11–14 amounts and tax type, 15–18 company, 19 po_no, 20 top-up date, 21
                ' remarks.
                drdsp = dsp.Tables(0).NewRow()
                drdsp(0) = strnames
                ' Address parts are joined with ", " whether they are empty or not, so addr "Jl
                ' X", an empty city and zip "123" give "Jl X, , 123".
                drdsp(1) = straddrs & ", " & strcitys & ", " & strzips
                drdsp(2) = strphones
                drdsp(3) = strfaxs
                drdsp(4) = strpersons
                drdsp(5) = strtrno
                drdsp(6) = strnameb
                drdsp(7) = straddrb & ", " & strcityb & ", " & strzipb
                drdsp(8) = strphoneb
                drdsp(9) = strfaxb
                drdsp(10) = strpersonb
                drdsp(11) = dbleqty
                drdsp(12) = dbleDisc
                drdsp(13) = dbleDisca
                drdsp(14) = strtypeppn
                drdsp(15) = strcoma
                drdsp(16) = strcoa1 & ", " & strcoa2 & ", " & strcoa3
                drdsp(17) = strcoa4
                drdsp(18) = strcoa5
                drdsp(19) = strpo_no
                drdsp(20) = IIf(IsDBNull(MyReader.Item("dt_topup")) = True, DBNull.Value, dtptopup)
                drdsp(21) = strremark
                dsp.Tables(0).Rows.Add(drdsp)
            End While
            MyReader.Close()
        Catch ex As Exception
            ' After an error the method goes on and shows a report built from whatever rows were
            ' added before the failure, which may be none.
            MessageBox.Show("Error code " & ex.Message)
        End Try
        MyConn.Close()
        Dim rptd As New RptFrmPOS
        ' Month, day and the time parts are padded to two digits. For example 9:05:03 gives
        ' "090503".
        StrPrint = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        rptd.SetDataSource(dsp)
        rptd.SetParameterValue("strprinted", StrPrint)
        Me.CRptV.Visible = True
        ' The earlier report is disposed before it is replaced, so repeated previews do not keep
        ' old report objects alive. The identity check prevents disposing the report that is about
        ' to be shown.
        If CRptV.ReportSource IsNot rptd AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptd
        ' The buttons are reset on every preview, so a change to intfprint takes effect the next
        ' time Preview is clicked.
        If Me.intfprint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowPrintButton = False
            CRptV.ShowExportButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
#End Region

End Class
