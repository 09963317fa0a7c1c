' Generates faktur pajak rows in trhfakfa for the branch's open period and shows them, or customer
' master data, through Crystal Reports. On load the form reads the earliest open period into
' intthn and intbln. Pgenerate uses that period to total sales per branch, customer type and
' customer from three detail tables, deletes trhfakfa, and rewrites it with numbered serials in
' batched INSERT text. Pdata copies trhfakfa rows, optionally limited to the trno range typed in
' the two boxes and checked by FTampil1, into DSPenjualan1. PdataCust fills the same table from
' master_customer instead. BtnPreview then binds one of four reports to that dataset according to
' the checked radio button.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports System.IO.StringWriter

Public Class FrmInvAllPrint

    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' mySQL and myCommand are shared by the Load handler and Pgenerate; FTampil1, Pdata and
    ''' PdataCust declare their own locals with the same names, which hide these fields.
    ''' </summary>
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    Public strpes As String
    Public strcons As String
    ''' <summary>
    ''' When 1, the report viewer shows its print and export buttons after a preview; any other
    ''' value, including the default 0, hides them.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Year and month of the open period, set once on Load; both stay 0 when no open period is
    ''' found, which BtnGenerate treats as nothing selected. intthn also supplies the two year
    ''' digits of every generated serial.
    ''' </summary>
    Public intthn, intbln As Integer
    ''' <summary>
    ''' The DtFakturPajak table of this dataset is cleared and refilled by Pdata or PdataCust before
    ''' each report is bound to it, so reports always show the most recent fill.
    ''' </summary>
    Dim DSPenjualan1 As New DSPenjualan

    Private Sub FrmInvAllPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxINVNo1.Focus()
    End Sub

    Private Sub FrmInvAllPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As MySqlConnection
        Dim Dreader As MySqlDataReader
        ' The form must be an MDI child of FrmMain; its width is capped at 900 and otherwise
        ' matches the parent's width.
        Dim FrmMain As FrmMain = CType(Me.MdiParent, FrmMain)
        If FrmMain.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(FrmMain.Width, 504)
        End If

        TTips.SetToolTip(TBoxINVNo1, "<INPUT NO. Faktur > untuk cetak mulai dari no faktur, hanya no urutnya")
        TTips.SetToolTip(TBoxINVNo2, "<INPUT NO. Faktur > untuk cetak mulai dari no faktur, hanya no urutnya ")

        conn = New MySqlConnection
        ' The connection comes from NorneMex1.F_con using the global server, user, password and
        ' main database settings, and it is opened inside the Try.
        conn = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)
        Try
            conn.Open()
            ' Ordering by year and then month, together with the Exit Do below, keeps only the
            ' earliest open period for this branch. If two periods are open, the one with the
            ' lower year wins, and within the same year the lower month wins.
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` where branch=@branch and status='O' order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dreader = myCommand.ExecuteReader()
            Do While Dreader.Read
                intbln = IIf(IsDBNull(Dreader.GetInt16("month")) = True, 0, Dreader.GetInt16("month"))
                intthn = IIf(IsDBNull(Dreader.GetInt16("year")) = True, 0, Dreader.GetInt16("year"))
                GBox.Text = "PRINT FAKTUR PAJAK (Tahun & " + CStr(intthn) + " Bulan " + CStr(intbln) + ") "
                Exit Do
            Loop
            Dreader.Close()
        Catch myerror As Exception
        End Try

        conn.Close()
    End Sub

    ''' <summary>
    ''' Opens the browse dialog for the given lookup kind. It returns the value the dialog leaves in
    ''' mybrw1, or the passed-in Myvar2 when nothing was picked.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal Myvar2 As String) As String
        Dim dbrw As New DataSet
        Dim FBrw1 As String = ""
        ' The shared mybrw and mybrwcol values are blanked first, so a selection left over from an
        ' earlier browse is not mistaken for a new pick.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""

        ' Only "trno" (any letter case) opens a dialog; any other kind returns Myvar2 unchanged.
        Select Case LCase(myvar1)
            Case "trno"
                Dim FrmBrowse1 As New FrmBrowse1
                FrmBrowse1.strtransaksi = "pajak"
                FrmBrowse1.ShowDialog()
                If mybrw1 <> "" Then
                    Myvar2 = mybrw1
                End If
        End Select

        Return Myvar2
    End Function

    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the option group between collapsed (height 30) and expanded (height 122). The
        ' viewer's top padding moves with it so the report stays below the group box.
        If Me.GBox.Height = 30 Then
            Me.GBox.Height = 122
            Me.Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 130
        Else
            Me.Lblmin.Text = "+"
            Me.GBox.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' Options 1, 2 and 4 read saved trhfakfa rows through Pdata; option 3 fills the dataset
        ' from customer data through PdataCust further down.
        If RBtn1.Checked = True Or RBtn2.Checked = True Or RBtn4.Checked = True Then
            Pdata()
        End If
        If RBtn1.Checked = True Then
            Dim rptpj As New RptFakturPajak
            Dim dt As New Printing.PrintDocument
            ' intcari is only applied inside the loop, so when no paper named "5.5x4.75" is found
            ' the report keeps its own paper size.
            Dim intcari As Integer = 2
            ' When the XPS writer is installed, its paper list is searched; otherwise the default
            ' printer's list is used.
            If Printing.PrinterSettings.InstalledPrinters.Cast(Of String).Contains("Microsoft XPS Document Writer") Then dt.PrinterSettings.PrinterName = "Microsoft XPS Document Writer"
            Dim i As Integer
            ' The upper bound becomes -1 when the printer settings are invalid, so the loop body
            ' never runs.
            For i = 0 To If(dt.PrinterSettings.IsValid, dt.PrinterSettings.PaperSizes.Count, 0) - 1
                If dt.PrinterSettings.PaperSizes.Item(i).PaperName = "5.5x4.75" Then
                    ' Reads the non-public "kind" field of the matching PaperSize by reflection to
                    ' obtain its raw numeric id. That id is then cast to the Crystal PaperSize
                    ' enum.
                    intcari = dt.PrinterSettings.PaperSizes(i).GetType().GetField("kind", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).GetValue(dt.PrinterSettings.PaperSizes(i))
                    rptpj.PrintOptions.PaperSize = CType(intcari, PaperSize)
                    Exit For
                End If
            Next
            rptpj.SetDataSource(DSPenjualan1)
            CRptV.Visible = True
            ' The previous report object is disposed before it is replaced, unless it is the same
            ' instance, so repeated previews do not keep old reports alive.
            If CRptV.ReportSource IsNot rptpj AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptpj
            ' intfprint decides whether the user may print or export from the viewer; the same
            ' rule is repeated for each report option.
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowPrintButton = False
                CRptV.ShowExportButton = False
            End If
        End If

        If RBtn2.Checked = True Then
            Dim rptpj As New RptFakturPajakList
            ' The list report always uses legal paper; no printer lookup is done for it.
            rptpj.PrintOptions.PaperSize = PaperSize.PaperLegal
            rptpj.SetDataSource(DSPenjualan1)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptpj AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptpj
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowPrintButton = False
                CRptV.ShowExportButton = False
            End If
        End If
        If RBtn3.Checked = True Then
            ' Customer data replaces whatever Pdata or an earlier preview left in DtFakturPajak.
            PdataCust()
            Dim rptpj As New RptFakturPajakCust
            rptpj.PrintOptions.PaperSize = PaperSize.PaperLetter
            rptpj.SetDataSource(DSPenjualan1)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptpj AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptpj
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowPrintButton = False
                CRptV.ShowExportButton = False

            End If
        End If

        If RBtn4.Checked = True Then
            Dim rptpj As New RptFakturPajakListNoNPWP
            rptpj.PrintOptions.PaperSize = PaperSize.PaperLetter
            rptpj.SetDataSource(DSPenjualan1)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptpj AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptpj
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowPrintButton = False
                CRptV.ShowExportButton = False

            End If
        End If

    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' Pdata reads the radio buttons itself, so the range, filter and trimming of the current
        ' choice decide what gets printed.
        Pdata()

        Dim rptpj As New RptFakturPajak
        rptpj.SetDataSource(DSPenjualan1)
        ' Sends one collated copy of pages 1 through 100000 straight to the report's printer,
        ' without a preview.
        rptpj.PrintToPrinter(1, True, 1, 100000)
    End Sub

    Private Sub TBoxINVNo1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxINVNo1.MouseDown
        If (e.Button = MouseButtons.Right) Then
            ' A right click opens the browse dialog, and the chosen number replaces the box text.
            TBoxINVNo1.Text = FBrw("trno", TBoxINVNo1.Text)
        End If
    End Sub

    Private Sub TBoxINVNo1_KeyUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxINVNo1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxINVNo1.Text = FBrw("trno", TBoxINVNo1.Text)
        End If
        ' Enter checks that the typed number exists. A blank box skips the check and just moves
        ' focus on.
        If e.KeyCode = Keys.Enter Then
            If TBoxINVNo1.Text.Trim <> "" Then
                If FTampil1(TBoxINVNo1.Text) = False Then
                    ' An unknown number is flagged, cleared and refocused, and Exit Sub keeps
                    ' focus from moving to the second box.
                    ErrProv.SetError(Me.TBoxINVNo1, "No. Faktur Pajak tidak ketemu")
                    TBoxINVNo1.Text = ""
                    TBoxINVNo1.Focus()
                    Exit Sub
                Else
                    ' Copying a valid start number into the end box makes a one-invoice range the
                    ' default; for example, entering 15 gives trno between 15 and 15.
                    TBoxINVNo2.Text = TBoxINVNo1.Text
                End If
            End If
            TBoxINVNo2.Focus()
        End If
    End Sub

    Private Sub TBoxINVNo2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxINVNo2.MouseDown
        If (e.Button = MouseButtons.Right) Then
            TBoxINVNo2.Text = FBrw("trno", TBoxINVNo2.Text)
        End If
    End Sub

    Private Sub TBoxINVNo2_KeyUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxINVNo2.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxINVNo2.Text = FBrw("trno", TBoxINVNo2.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxINVNo2.Text.Trim <> "" Then
                ' Same existence check as the first box. On success focus jumps to the preview
                ' button rather than copying anything.
                If FTampil1(TBoxINVNo2.Text) = False Then
                    ErrProv.SetError(Me.TBoxINVNo2, "No. Faktur Pajak tidak ketemu")
                    TBoxINVNo2.Text = ""
                    TBoxINVNo2.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Returns True when at least one trhfakfa row has the given trno. It counts matches with
    ''' COUNT, so the reader yields one row, and the result is True when that count is above 0.
    ''' </summary>
    Private Function FTampil1(ByVal strpono As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim conn As New MySqlConnection
        Dim Dreader As MySqlDataReader
        Dim mySQL As String
        FTampil1 = False
        Dim PRCode1 As String = ""
        Dim myint As Integer = 0

        mySQL = "select count(`trno`) as jlh from trhfakfa where `trno` = @trno"
        conn = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)

        Try
            conn.Open()
            Dim myCommand As New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@trno", strpono)
            Dreader = myCommand.ExecuteReader()
            Do While Dreader.Read
                myint = IIf(IsDBNull(Dreader("jlh")), 0, Dreader("jlh"))
            Loop
            Dreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " + ex.Message)
        End Try
        conn.Close()
        If myint > 0 Then
            FTampil1 = True
        End If
        Me.Cursor = Cursors.Default
    End Function

    ''' <summary>
    ''' Formats a value for SQL text with the invariant culture, so the decimal separator is always
    ''' a dot. For example, 1234.5 becomes "1234.5" even where the local culture would write
    ''' "1234,5".
    ''' </summary>
    Private Function FNum(ByVal myval As Object) As String
        Return Convert.ToDecimal(myval).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub BtnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerate.Click
        ' Both values are 0 only when Load found no open period (or failed), so generation is
        ' refused.
        If intbln = 0 And intthn = 0 Then
            MessageBox.Show("Tidak ada periode yang dipilih")
            Exit Sub
        End If

        If MessageBox.Show("Anda yakin mau Generate Faktur pajak?", "Generate Faktur Pajak", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' The starting number defaults to "0". The signer name and date are requested before
            ' the second confirmation.
            Dim strnotrk As String = InputBox("Masukkan No. Terakhir Faktur Pajak", "Generate No. Faktur Pajak", "0")
            Dim strtgl1 As String
            Dim strottd As String = InputBox("Masukkan Nama Penandatangan Faktur Pajak", "Input Tanda tangan Faktur Pajak")
            strtgl1 = InputBox("Masukkan Tanggal Penandatangan Faktur Pajak (cth: 30-04-2010, format: dd-mm-yyyy)", "Input Tanggal Tanda tangan Faktur Pajak")
            ' Only the signer name is required; the date text is passed through as typed and is
            ' not checked against the dd-mm-yyyy format.
            If strottd.Trim = "" Then
                MessageBox.Show("Orang yang Tanda tangan Faktur Pajak tidak boleh kosong")
                Exit Sub
            End If
            If MessageBox.Show("Proses Generate Faktur pajak mau dilanjutkan?", "Generate Faktur Pajak", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Pgenerate(strnotrk, strottd, strtgl1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds trhfakfa for the period in intthn and intbln. Sales are summed from three queries
    ''' into DTab, one row per branch, customer type and customer, with amounts in pay_sp, pay_fsk
    ''' and pay_sev. The whole table is then deleted and rewritten, and each row receives a
    ''' consecutive number that continues from strnotrk.
    ''' </summary>
    Sub Pgenerate(ByVal strnotrk As String, ByVal strottd As String, ByVal strotglttd As String)
        Dim conn As MySqlConnection
        Dim Dreader As MySqlDataReader
        Me.Cursor = Cursors.WaitCursor
        conn = New MySqlConnection
        conn = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)
        Dim DTab As New DataTable()
        Dim newData2 As DataRow
        Dim Col01 As New DataColumn()
        Dim Col02 As New DataColumn()
        Dim Col03 As New DataColumn()
        Dim Col04 As New DataColumn()
        Dim Col05 As New DataColumn()
        Dim Col06 As New DataColumn()
        Dim Col07 As New DataColumn()
        Dim Col08 As New DataColumn()
        Col01.ColumnName = "branch"
        Col02.ColumnName = "trno"
        Col03.ColumnName = "type_cust"
        Col04.ColumnName = "cd_cust"
        Col05.ColumnName = "pay_sp"
        ' The three amount columns are Decimal with default 0, so the += lines below always add
        ' onto a number even when a row was created by a different query.
        Col05.DataType = Type.GetType("System.Decimal")
        Col05.DefaultValue = 0
        Col06.ColumnName = "pay_fsk"
        Col06.DataType = Type.GetType("System.Decimal")
        Col06.DefaultValue = 0
        Col07.ColumnName = "pay_sev"
        Col07.DataType = Type.GetType("System.Decimal")
        Col07.DefaultValue = 0
        Col08.ColumnName = "city"
        DTab.Columns.Add(Col01)
        DTab.Columns.Add(Col02)
        DTab.Columns.Add(Col03)
        DTab.Columns.Add(Col04)
        DTab.Columns.Add(Col05)
        DTab.Columns.Add(Col06)
        DTab.Columns.Add(Col07)
        DTab.Columns.Add(Col08)

        ' The key on branch, type_cust and cd_cust makes each customer a single row, so totals
        ' from all three queries merge into it.
        Dim pk(3) As DataColumn
        pk(0) = DTab.Columns("branch")
        pk(1) = DTab.Columns("type_cust")
        pk(2) = DTab.Columns("cd_cust")
        DTab.PrimaryKey = pk

        Dim intnotrk As Integer
        ' Text that is not numeric leaves intnotrk at 0, so numbering starts at 1. For example,
        ' entering 120 makes the first generated number 121.
        If IsNumeric(strnotrk) = True Then
            Integer.TryParse(strnotrk, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.CurrentCulture, intnotrk)
        End If

        Dim strname As String = "PT. Contoh Niaga Sejahtera"
        Dim straddr As String = "Jl. Contoh Raya No.1, Kota Contoh 00000"
        Dim strnpwp As String = "00.000.000.0-000.000"

        Try
            conn.Open()
            ' If company code '01' exists, its name, address and NPWP replace the initial values,
            ' with NULL columns becoming empty strings; if it does not exist, the initial values
            ' are used.
            mySQL = "select `name`,`addr`,`npwp` from `master_company` where code='01'"
            myCommand = New MySqlCommand(mySQL, conn)
            Dreader = myCommand.ExecuteReader()
            Do While Dreader.Read
                strname = IIf(IsDBNull(Dreader("name")), "", Dreader("name"))
                straddr = IIf(IsDBNull(Dreader("addr")), "", Dreader("addr"))
                strnpwp = IIf(IsDBNull(Dreader("npwp")), "", Dreader("npwp"))
            Loop
            Dreader.Close()
            Dim strbranch As String = ""
            Dim strtype As String = ""
            Dim strcd_cust As String = ""
            Dim strcategory As String = ""
            Dim myDrow As DataRow
            ' Sums qty*price minus disca from trdinvfa per customer and product category for
            ' invoices in the period, excluding invoice type '005'. The CommandTimeout below is in
            ' seconds and allows this grouped join a long run time.
            mySQL = "select a.`branch`,a.`type_cust`,a.`cd_cust`,c.category,sum((b.`qty` * b.`price`)-b.`disca`) as `total`,d.`city` from `trhinvfa` a,`trdinvfa` b,`master_product` c, `master_branch_all` d where a.branch=b.branch and a.trno=b.trno and b.`product`=c.`product` and a.branch=d.`code` and a.`type`<>'005' and year(a.trdate)=" + CStr(intthn) + " and MONTH(a.trdate)=" + CStr(intbln) + " group by  a.`branch`,a.`type_cust`,a.`cd_cust`,c.category order by a.`branch`,a.`type_cust`,a.`cd_cust`,c.category"
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.CommandTimeout = 10000
            Dreader = myCommand.ExecuteReader()

            Do While Dreader.Read
                Dim myhasil As Boolean = False
                strbranch = IIf(IsDBNull(Dreader("branch")), "", Dreader("branch"))
                strtype = IIf(IsDBNull(Dreader("type_cust")), "", Dreader("type_cust"))
                strcd_cust = IIf(IsDBNull(Dreader("cd_cust")), "", Dreader("cd_cust"))
                strcategory = IIf(IsDBNull(Dreader("category")), "", Dreader("category"))
                ' Looks up the customer's existing DTab row by its trimmed key values; at most one
                ' row can match because of the primary key.
                Dim pj_rows As DataRow() = DTab.Select("branch='" + strbranch.Trim + "' and type_cust='" + strtype.Trim + "' and cd_cust='" + strcd_cust.Trim + "' ")

                Dim i As Integer
                For i = 0 To pj_rows.Length - 1
                    myDrow = pj_rows(i)
                    myhasil = True
                    ' Category "1" and "4" add into pay_fsk (column 5), "2" into pay_sp (column
                    ' 4), and "3" into pay_sev (column 6). Any other category adds nothing to an
                    ' existing row.
                    Select Case strcategory
                        Case "1"
                            myDrow(5) += IIf(IsDBNull(Dreader("total")), 0, Dreader("total"))
                        Case "2"
                            myDrow(4) += IIf(IsDBNull(Dreader("total")), 0, Dreader("total"))
                        Case "3"
                            myDrow(6) += IIf(IsDBNull(Dreader("total")), 0, Dreader("total"))
                        Case "4"
                            myDrow(5) += IIf(IsDBNull(Dreader("total")), 0, Dreader("total"))
                    End Select
                    Exit For
                Next i
                ' A customer seen for the first time gets a new row. With an unlisted category,
                ' that row is still added, with all amounts at 0.
                If myhasil = False Then
                    newData2 = DTab.NewRow
                    newData2(0) = strbranch
                    ' Column 1 only holds a placeholder here; it is overwritten with the generated
                    ' serial before the insert.
                    newData2(1) = 0
                    newData2(2) = strtype
                    newData2(3) = strcd_cust
                    newData2(7) = IIf(IsDBNull(Dreader("city")), "", Dreader("city"))
                    Select Case strcategory
                        Case "1"
                            newData2(5) = IIf(IsDBNull(Dreader("total")), 0, Dreader("total"))
                        Case "2"
                            newData2(4) = IIf(IsDBNull(Dreader("total")), 0, Dreader("total"))
                        Case "3"
                            newData2(6) = IIf(IsDBNull(Dreader("total")), 0, Dreader("total"))
                        Case "4"
                            newData2(5) = IIf(IsDBNull(Dreader("total")), 0, Dreader("total"))
                    End Select
                    DTab.Rows.Add(newData2)
                End If
            Loop
            Dreader.Close()

            ' Second pass: sums bayar from trdinvfb per customer for the same period and type
            ' filter, and adds it to pay_sev (column 6).
            mySQL = "select a.`branch`,a.`type_cust`,a.`cd_cust`,sum(b.`bayar`) as `total`,c.`city` from trhinvfa a,trdinvfb b, `master_branch_all` c where a.branch=b.branch and a.trno=b.trno and a.branch=c.`code` and a.`type`<>'005' and year(a.trdate)=" + CStr(intthn) + " and MONTH(a.trdate)=" + CStr(intbln) + " group by  a.`branch`,a.`type_cust`,a.`cd_cust` order by a.`branch`,a.`type_cust`,a.`cd_cust`"
            myCommand = New MySqlCommand(mySQL, conn)
            Dreader = myCommand.ExecuteReader()

            Do While Dreader.Read
                Dim myhasil As Boolean = False
                strbranch = IIf(IsDBNull(Dreader("branch")), "", Dreader("branch"))
                strtype = IIf(IsDBNull(Dreader("type_cust")), "", Dreader("type_cust"))
                strcd_cust = IIf(IsDBNull(Dreader("cd_cust")), "", Dreader("cd_cust"))
                Dim pj_rows As DataRow() = DTab.Select("branch='" + strbranch.Trim + "' and type_cust='" + strtype.Trim + "' and cd_cust='" + strcd_cust.Trim + "' ")
                Dim i As Integer
                For i = 0 To pj_rows.Length - 1
                    myDrow = pj_rows(i)
                    myhasil = True
                    myDrow(6) += IIf(IsDBNull(Dreader("total")), 0, Dreader("total"))
                    Exit For
                Next i
                If myhasil = False Then
                    newData2 = DTab.NewRow
                    newData2(0) = strbranch
                    newData2(1) = 0
                    newData2(2) = strtype
                    newData2(3) = strcd_cust
                    newData2(6) = IIf(IsDBNull(Dreader("total")), 0, Dreader("total"))
                    newData2(7) = IIf(IsDBNull(Dreader("city")), "", Dreader("city"))
                    DTab.Rows.Add(newData2)
                End If
            Loop
            Dreader.Close()

            ' Third pass: sums qty*price minus disca from trdinvfc per customer and also adds it
            ' to pay_sev, so pay_sev ends up combining category 3 sales with both of these totals.
            mySQL = "select a.`branch`,a.`type_cust`,a.`cd_cust`,sum((b.`qty` * b.`price`)-b.`disca`) as `total`,c.`city` from trhinvfa a,trdinvfc b, `master_branch_all` c where a.branch=b.branch and a.trno=b.trno and a.branch=c.`code` and a.`type`<>'005' and year(a.trdate)=" + CStr(intthn) + " and MONTH(a.trdate)=" + CStr(intbln) + " group by  a.`branch`,a.`type_cust`,a.`cd_cust` order by a.`branch`,a.`type_cust`,a.`cd_cust`"
            myCommand = New MySqlCommand(mySQL, conn)
            Dreader = myCommand.ExecuteReader()

            Do While Dreader.Read
                Dim myhasil As Boolean = False
                strbranch = IIf(IsDBNull(Dreader("branch")), "", Dreader("branch"))
                strtype = IIf(IsDBNull(Dreader("type_cust")), "", Dreader("type_cust"))
                strcd_cust = IIf(IsDBNull(Dreader("cd_cust")), "", Dreader("cd_cust"))
                Dim pj_rows As DataRow() = DTab.Select("branch='" + strbranch.Trim + "' and type_cust='" + strtype.Trim + "' and cd_cust='" + strcd_cust.Trim + "' ")
                Dim i As Integer
                For i = 0 To pj_rows.Length - 1
                    myDrow = pj_rows(i)
                    myhasil = True
                    myDrow(6) += IIf(IsDBNull(Dreader("total")), 0, Dreader("total"))
                    Exit For
                Next i
                If myhasil = False Then
                    newData2 = DTab.NewRow
                    newData2(0) = strbranch
                    newData2(1) = 0
                    newData2(2) = strtype
                    newData2(3) = strcd_cust
                    newData2(6) = IIf(IsDBNull(Dreader("total")), 0, Dreader("total"))
                    newData2(7) = IIf(IsDBNull(Dreader("city")), "", Dreader("city"))
                    DTab.Rows.Add(newData2)
                End If
            Loop
            Dreader.Close()
            ' Every trhfakfa row is removed, whatever its branch or period, before the new rows
            ' are written.
            myCommand = New MySqlCommand("Delete from trhfakfa", conn)
            myCommand.ExecuteNonQuery()

            Dim ctr As Integer
            Try
                RTbox.Text = ""
                ctr = 0
                ' The rich text box serves as the buffer for the multi-row INSERT statement, so
                ' the statement text being built is visible on the form.
                RTbox.AppendText("INSERT INTO `trhfakfa`(`user_edit`,`grpe`,`branch`,`noseri`,`trno`,`tgl_ttd`,`ttd`,`pkp_name`,`pkp_addr`,`pkp_city`,`pkp_npwp`,`pay_sp`,`pay_fsk`,`pay_sev`,`pay_total`,`pbkp_name`,`pbkp_addr`) VALUES" + vbCrLf)
                Dim strmcab As String
                Dim myDrow1 As DataRow
                ' Rows are sorted by branch, type_cust and cd_cust, so consecutive numbers follow
                ' that order.
                Dim pj_rows1 As DataRow() = DTab.Select("", "branch,type_cust,cd_cust")
                ' These values are embedded as SQL literals, so quotes and backslashes are escaped
                ' once here before the loop.
                strottd = MySqlHelper.EscapeString(strottd)
                strname = MySqlHelper.EscapeString(strname)
                straddr = MySqlHelper.EscapeString(straddr)
                strnpwp = MySqlHelper.EscapeString(strnpwp)
                Dim i As Integer
                For i = 0 To pj_rows1.Length - 1
                    myDrow1 = pj_rows1(i)
                    ' The counter is incremented before use, so the first row gets the entered
                    ' last number plus one.
                    intnotrk = intnotrk + 1
                    ' The serial is "010.000." followed by the last two digits of intthn, a dash,
                    ' and the number padded to eight digits. For example, intthn 1234 and intnotrk
                    ' 57 give 010.000.34-00000057.
                    myDrow1(1) = "010.000." & Strings.Right("0" & intthn, 2) & "-" & Strings.Right("00000000" & intnotrk, 8)
                    ' tgl_ttd stores the branch city, a comma and the typed signing date, for
                    ' example "City, dd-mm-yyyy". Pdata later takes its last 10 characters as the
                    ' date.
                    strmcab = MySqlHelper.EscapeString(myDrow1(7).ToString.Trim + ", " + strotglttd.Trim)
                    ' Only the first tuple of each batch omits the leading comma. trno receives
                    ' the bare number, pay_total is pay_sp plus pay_fsk plus pay_sev, and
                    ' pbkp_name and pbkp_addr receive type_cust and cd_cust.
                    If ctr = 0 Then
                        RTbox.AppendText("('" & strusr & "','" & strgrp & "','" & MySqlHelper.EscapeString(myDrow1(0).ToString) & "','" & myDrow1(1) & "'," & intnotrk & ",'" & strmcab & "','" & strottd & "','" & strname & "','" & straddr & "','" & MySqlHelper.EscapeString(myDrow1(7).ToString) & "','" & strnpwp & "'," & FNum(myDrow1(4)) & "," & FNum(myDrow1(5)) & "," & FNum(myDrow1(6)) & "," & FNum(myDrow1(4) + myDrow1(5) + myDrow1(6)) & ",'" & MySqlHelper.EscapeString(myDrow1(2).ToString) & "','" & MySqlHelper.EscapeString(myDrow1(3).ToString) & "')" & vbCrLf)
                    Else
                        RTbox.AppendText(",('" & strusr & "','" & strgrp & "','" & MySqlHelper.EscapeString(myDrow1(0).ToString) & "','" & myDrow1(1) & "'," & intnotrk & ",'" & strmcab & "','" & strottd & "','" & strname & "','" & straddr & "','" & MySqlHelper.EscapeString(myDrow1(7).ToString) & "','" & strnpwp & "'," & FNum(myDrow1(4)) & "," & FNum(myDrow1(5)) & "," & FNum(myDrow1(6)) & "," & FNum(myDrow1(4) + myDrow1(5) + myDrow1(6)) & ",'" & MySqlHelper.EscapeString(myDrow1(2).ToString) & "','" & MySqlHelper.EscapeString(myDrow1(3).ToString) & "')" & vbCrLf)
                    End If
                    ctr = ctr + 1
                    ' Every 500 tuples the statement is closed with a semicolon and a commit,
                    ' executed, and the buffer is restarted with a fresh INSERT header.
                    If ctr = 500 Then
                        ctr = 0
                        RTbox.AppendText(";" & vbCrLf & "commit;")
                        Try
                            myCommand = New MySqlCommand(RTbox.Text, conn)
                            myCommand.ExecuteNonQuery()
                        Catch myex As Exception
                            ' A failed batch is reported and the loop continues with the next one;
                            ' numbering is not rewound.
                            MessageBox.Show("Error Code " & myex.Message)
                        End Try
                        RTbox.Clear()
                        RTbox.AppendText("INSERT INTO `trhfakfa`(`user_edit`,`grpe`,`branch`,`noseri`,`trno`,`tgl_ttd`,`ttd`,`pkp_name`,`pkp_addr`,`pkp_city`,`pkp_npwp`,`pay_sp`,`pay_fsk`,`pay_sev`,`pay_total`,`pbkp_name`,`pbkp_addr`) VALUES" + vbCrLf)
                    End If
                Next i
                ' Writes the remaining tuples. For example, 1201 rows run as batches of 500 and
                ' 500 inside the loop, and the last 201 here.
                If ctr > 0 Then
                    RTbox.AppendText(";" & vbCrLf & "commit;")
                    Try
                        myCommand = New MySqlCommand(RTbox.Text, conn)
                        myCommand.ExecuteNonQuery()
                    Catch myex As Exception
                        MessageBox.Show("Error Code " & myex.Message)
                    End Try
                End If

            Catch myerror As Exception
                MessageBox.Show("Error Code " & myerror.Message)
            End Try
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        conn.Close()
        Me.Cursor = Cursors.Default
        ' The completion message appears even when one of the errors above was shown.
        MessageBox.Show("Proses Generate Sudah selesai")
    End Sub

    ''' <summary>
    ''' Copies trhfakfa rows into DtFakturPajak, ordered by noseri. Which rows are copied depends on
    ''' the invoice range boxes and on RBtn4, and RBtn2 and RBtn4 also shorten some columns.
    ''' </summary>
    Sub Pdata()
        Dim conn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim Dreader As MySqlDataReader
        Dim myCommand As MySqlCommand
        Dim myDrow As DataRow
        Dim mysqlsort As String = ""
        conn = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)
        Try
            conn.Open()
            ' With both boxes blank every row is read; otherwise the trno range below applies.
            If TBoxINVNo1.Text.Trim = "" And TBoxINVNo2.Text.Trim = "" Then
                mysqlsort = "select `noseri`,`tgl_ttd`,`ttd`,`pkp_name`,`pkp_addr`,`pkp_city`,`pkp_npwp`,`pbkp_name`,`pbkp_addr`,`pbkp_npwp`,`pay_sp`,`pay_fsk`,`pay_sev`,`pay_total` from `trhfakfa`"
                If RBtn4.Checked = True Then
                    ' RBtn4 keeps only rows whose pbkp_npwp is NULL.
                    mysqlsort = mysqlsort & " where ISNULL(`pbkp_npwp`)=TRUE order by noseri"
                Else
                    mysqlsort = mysqlsort & " order by `noseri`"
                End If
            Else
                mysqlsort = "select `noseri`,`tgl_ttd`,`ttd`,`pkp_name`,`pkp_addr`,`pkp_city`,`pkp_npwp`,`pbkp_name`,`pbkp_addr`,`pbkp_npwp`,`pay_sp`,`pay_fsk`,`pay_sev`,`pay_total` from `trhfakfa`  "
                ' BETWEEN is inclusive, and Val turns each box into a number, with blank text
                ' giving 0. For example, 5 and 9 select trno 5 to 9, while 7 and a blank box give
                ' BETWEEN 7 AND 0, which matches nothing.
                mysqlsort = mysqlsort & " where (`trno` between @no1 and @no2) "
                If RBtn4.Checked = True Then
                    mysqlsort = mysqlsort & " AND ISNULL(`pbkp_npwp`)=TRUE order by `noseri`"
                Else
                    mysqlsort = mysqlsort & " order by `noseri`"
                End If

            End If
            myCommand = New MySqlCommand(mysqlsort, conn)
            ' Both parameters are added even when the query has no placeholders, so the same
            ' command code serves both query shapes.
            myCommand.Parameters.AddWithValue("@no1", Val(TBoxINVNo1.Text))
            myCommand.Parameters.AddWithValue("@no2", Val(TBoxINVNo2.Text))
            Dreader = myCommand.ExecuteReader()
            ' The table is cleared before the rows are read, so an error during the read leaves it
            ' empty or partly filled.
            DSPenjualan1.Tables("DtFakturPajak").Clear()
            Do While Dreader.Read
                myDrow = DSPenjualan1.Tables("DtFakturPajak").NewRow
                ' Columns are filled by position: 0 noseri, 1 to 3 seller name, address and NPWP,
                ' 4 to 6 buyer name, address and NPWP, 7 to 10 amounts, 11 tgl_ttd, 12 signer.
                ' NULL text becomes "" and NULL amounts become 0.
                myDrow(0) = Trim(IIf(IsDBNull(Dreader("noseri")) = True, "", Dreader("noseri")))
                myDrow(1) = IIf(IsDBNull(Dreader("pkp_name")) = True, "", Dreader("pkp_name"))
                myDrow(2) = IIf(IsDBNull(Dreader("pkp_addr")) = True, "", Dreader("pkp_addr"))
                myDrow(3) = IIf(IsDBNull(Dreader("pkp_npwp")) = True, "", Dreader("pkp_npwp"))
                myDrow(4) = IIf(IsDBNull(Dreader("pbkp_name")) = True, "", Dreader("pbkp_name"))
                myDrow(5) = IIf(IsDBNull(Dreader("pbkp_addr")) = True, "", Dreader("pbkp_addr"))
                myDrow(6) = IIf(IsDBNull(Dreader("pbkp_npwp")) = True, "", Dreader("pbkp_npwp"))
                myDrow(7) = IIf(IsDBNull(Dreader("pay_sp")) = True, 0, Dreader("pay_sp"))
                myDrow(8) = IIf(IsDBNull(Dreader("pay_fsk")) = True, 0, Dreader("pay_fsk"))
                myDrow(9) = IIf(IsDBNull(Dreader("pay_sev")) = True, 0, Dreader("pay_sev"))
                myDrow(10) = IIf(IsDBNull(Dreader("pay_total")) = True, 0, Dreader("pay_total"))
                myDrow(11) = Trim(IIf(IsDBNull(Dreader("tgl_ttd")) = True, "", Dreader("tgl_ttd")))
                myDrow(12) = IIf(IsDBNull(Dreader("ttd")) = True, "", Dreader("ttd"))
                If RBtn2.Checked = True Then
                    ' For the list report only the last 10 characters of tgl_ttd (the date part)
                    ' and the last 8 of noseri (the running number) are kept.
                    myDrow(11) = Strings.Right(myDrow(11), 10)
                    myDrow(0) = Strings.Right(myDrow(0), 8)
                End If
                If RBtn4.Checked = True Then
                    myDrow(11) = Strings.Right(myDrow(11), 10)
                End If
                DSPenjualan1.Tables("DtFakturPajak").Rows.Add(myDrow)
            Loop
            Dreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try

        conn.Close()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Fills DtFakturPajak with one row per customer for the customer report, reusing its columns:
    ''' 1 phone, 2 zip, 4 name, 5 address, 6 NPWP.
    ''' </summary>
    Sub PdataCust()
        Dim conn As New MySqlConnection
        Dim Dreader As MySqlDataReader
        Dim myCommand As MySqlCommand
        Me.Cursor = Cursors.WaitCursor
        Dim myDrow As DataRow
        Dim Col01 As New DataColumn()
        Dim Col02 As New DataColumn()
        Dim DTab As New DataTable()
        Col01.ColumnName = "kode"
        Col02.ColumnName = "city"
        DTab.Columns.Add(Col01)
        DTab.Columns.Add(Col02)

        Dim mysql As String = ""
        conn = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)
        Try
            conn.Open()
            ' Branch codes and cities are loaded first, so customers without an address can fall
            ' back to their branch city.
            mysql = "select `code`,`city` from `master_branch_all` "
            myCommand = New MySqlCommand(mysql, conn)
            Dreader = myCommand.ExecuteReader()
            Do While Dreader.Read
                myDrow = DTab.NewRow
                myDrow(0) = IIf(IsDBNull(Dreader("code")) = True, "", Dreader("code"))
                myDrow(1) = IIf(IsDBNull(Dreader("city")) = True, "", Dreader("city"))
                DTab.Rows.Add(myDrow)
            Loop
            Dreader.Close()

            mysql = "select `branch`,`npwp`,`name`,`addr`,`phone`,`zip` from `master_customer` order by `npwp`,name"
            myCommand = New MySqlCommand(mysql, conn)
            Dreader = myCommand.ExecuteReader()
            DSPenjualan1.Tables("DtFakturPajak").Clear()
            Do While Dreader.Read
                myDrow = DSPenjualan1.Tables("DtFakturPajak").NewRow
                myDrow(1) = IIf(IsDBNull(Dreader("phone")) = True, "", Dreader("phone"))
                myDrow(2) = IIf(IsDBNull(Dreader("zip")) = True, "", Dreader("zip"))
                ' Name is cut to 50 characters and address to 255, matching the limits applied
                ' again on the fallback address below.
                myDrow(4) = Strings.Left(IIf(IsDBNull(Dreader("name")) = True, "", Dreader("name")), 50)
                myDrow(5) = Strings.Left(IIf(IsDBNull(Dreader("addr")) = True, "", Dreader("addr")), 255)
                myDrow(6) = IIf(IsDBNull(Dreader("npwp")) = True, "", Dreader("npwp"))
                ' An empty address is replaced by the branch code. When that code exists in the
                ' branch list, the branch city replaces it; otherwise the raw code stays.
                If myDrow(5).ToString.Trim = "" Then
                    myDrow(5) = IIf(IsDBNull(Dreader("branch")) = True, "", Dreader("branch"))
                    Dim pj_rows As DataRow() = DTab.Select("kode='" & myDrow(5).ToString.Trim & "'", "kode")
                    Dim i As Integer
                    For i = 0 To pj_rows.Length - 1
                        myDrow(5) = Strings.Left(pj_rows(i)(1), 255)
                        Exit For
                    Next
                End If
                ' Blank phone and zip are shown as "-".
                If myDrow(1).ToString.Trim = "" Then
                    myDrow(1) = "-"
                End If
                If myDrow(2).ToString.Trim = "" Then
                    myDrow(2) = "-"
                End If

                If myDrow(6).ToString.Trim <> "" Then
                    myDrow(6) = (myDrow(6).ToString.Replace("-", "")).Replace(".", "")

                End If
                DSPenjualan1.Tables("DtFakturPajak").Rows.Add(myDrow)
            Loop
            Dreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code " & myerror.Message)
        End Try

        conn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub RBtn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.CheckedChanged
        ' Options 2, 3 and 4 hide the invoice range inputs and the direct print button; only RBtn1
        ' shows them.
        LblLKNo.Visible = False
        TBoxINVNo1.Visible = False
        TBoxINVNo2.Visible = False
        Label1.Visible = False
        BtnPrint.Visible = False
    End Sub

    Private Sub RBtn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.CheckedChanged
        LblLKNo.Visible = True
        TBoxINVNo1.Visible = True
        TBoxINVNo2.Visible = True
        Label1.Visible = True
        BtnPrint.Visible = True
    End Sub

    Private Sub RBtn3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn3.CheckedChanged
        LblLKNo.Visible = False
        TBoxINVNo1.Visible = False
        TBoxINVNo2.Visible = False
        Label1.Visible = False
        BtnPrint.Visible = False
    End Sub

    Private Sub RBtn4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBtn4.CheckedChanged
        LblLKNo.Visible = False
        TBoxINVNo1.Visible = False
        TBoxINVNo2.Visible = False
        Label1.Visible = False
        BtnPrint.Visible = False
    End Sub
End Class
