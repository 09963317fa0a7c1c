' Loads a spreadsheet of numbers and per-denomination quantities into the DTIndosat table shown in
' GridHdr, lets the user edit it with keyboard navigation, and turns each eligible row into an
' invoice stored in MySQL. BtnExell_Click fills the table from Sheet1 of the chosen workbook.
' BtnInv_Click then walks the rows whose inv value is 0 and checks each one with ChkMkInvUnit,
' F_StokUnit, customer and sales lookups and an attendance check. A row that passes is priced and
' written as one header row plus detail rows in a single transaction. Failure reasons and the
' success marker go back into the row, and BtnExport_Click saves the grid to an Excel file.
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

''' <summary>
''' Column layout of DTIndosat used throughout: 0 row number, 1 normalised number, 2 to 7 quantities
''' for denominations 2, 5, 10, 25, 50 and 100, 8 and 9 invoice number and total, 10 status text, 11
''' sales code, 12 second value from ChkMkInvUnit, 13 customer name.
''' </summary>
Public Class FrmInvExcel
    ''' <summary>
    ''' Holds the most recent SQL text. BtnExell_Click, BtnInv_Click and F_StokUnit each overwrite
    ''' it before running a command, so it carries nothing useful from one call to the next.
    ''' </summary>
    Private Mysql As String
    ''' <summary>
    ''' Used only through F_con, to get MySQL connections to the main and personnel databases.
    ''' </summary>
    Private NorneMex1 As New NorneMex
    ''' <summary>
    ''' Supplies F_priceplan for per-denomination prices and F_Generate for new invoice numbers in
    ''' BtnInv_Click.
    ''' </summary>
    Private NorneMexTra1 As New ObteNiaTra
    Public strkdcbg As String
    ''' <summary>
    ''' Replaces the grid contents with rows read from the chosen workbook, normalising each number
    ''' and dropping rows that order no positive quantity.
    ''' </summary>
    Private Sub BtnExell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExell.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            Dim ConStr As New OleDbConnection
            ' Jet with Excel 8.0 reads the .xls format; the query below relies on the sheet having
            ' header cells named rs, sales and i2 through i100.
            ConStr.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OpenFileDialog1.FileName & ";Extended Properties=""Excel 8.0;"""
            Dim no As Integer = 0
            Dim a As DataRow
            ' The rows are cleared before the file is opened, so a failed import leaves an empty
            ' grid rather than the old data.
            DTIndosat.Rows.Clear()
            Try
                ConStr.Open()
                Mysql = "SELECT `rs`,`sales`,`i2`,`i5`,`i10`,`i25`,`i50`,`i100` FROM [Sheet1$]"
                Dim cmd As New OleDbCommand(Mysql, ConStr)
                ' CommandTimeout is in seconds.
                cmd.CommandTimeout = 10000
                Dim dr As OleDbDataReader
                dr = cmd.ExecuteReader()
                no = 0
                Dim strmsisdn As String
                While dr.Read
                    ' A null rs becomes an empty string so that the checks below skip the row.
                    strmsisdn = CStr(IIf(IsDBNull(dr("rs")), "", dr("rs"))).Trim
                    ' A number that does not start with 0 is rewritten to start with 0: 62812345
                    ' becomes 0812345 by dropping the first two characters, and 812345 becomes
                    ' 0812345. A number that already starts with 0 is left as it is.
                    If strmsisdn.Trim <> "" And Not Strings.Left(strmsisdn, 1) = "0" Then
                        'coba tanpa 62
                        If Strings.Left(strmsisdn, 2) = "62" Then
                            strmsisdn = "0" & Mid(strmsisdn, 3, strmsisdn.Length - 2)
                        Else
                            strmsisdn = "0" & strmsisdn
                        End If
                    End If
                    ' Rows with no number are skipped without using up a row number.
                    If strmsisdn.Trim <> "" Then
                        Try
                            ' The counter rises before the zero-quantity test below, so a dropped
                            ' row leaves a gap: if the second sheet row has all zeros, the rows
                            ' that are kept are numbered 1, 3 and so on.
                            no = no + 1
                            a = DTIndosat.NewRow
                            a(0) = no
                            a(1) = strmsisdn

                            ' Null quantities become 0 so the comparison below works. A
                            ' non-numeric cell makes that comparison throw, and the empty inner
                            ' Catch silently drops the row.
                            a(2) = IIf(IsDBNull(dr("i2")), 0, dr("i2"))
                            a(3) = IIf(IsDBNull(dr("i5")), 0, dr("i5"))
                            a(4) = IIf(IsDBNull(dr("i10")), 0, dr("i10"))
                            a(5) = IIf(IsDBNull(dr("i25")), 0, dr("i25"))
                            a(6) = IIf(IsDBNull(dr("i50")), 0, dr("i50"))
                            a(7) = IIf(IsDBNull(dr("i100")), 0, dr("i100"))
                            ' The sales code from the sheet goes into column 11. BtnInv_Click
                            ' fills that column from the customer record only when it is blank.
                            a(11) = IIf(IsDBNull(dr("sales")), "", dr("sales"))

                            ' Only rows that order at least one denomination are kept.
                            If a(2) > 0 Or a(3) > 0 Or a(4) > 0 Or a(5) > 0 Or a(6) > 0 Or a(7) > 0 Then DTIndosat.Rows.Add(a)

                        Catch ex As Exception

                        End Try
                    End If

                End While
                dr.Close()


            Catch ex As Exception
                ' Any failure opening the file or reading the sheet ends the import and keeps the
                ' rows added so far.
                MessageBox.Show("Error Code " & ex.Message)
            End Try
            ConStr.Close()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub FrmInvExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Odd-indexed rows get a khaki background, giving alternating bands.
    ''' </summary>
    Private Sub GridHdr_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridHdr.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

    ''' <summary>
    ''' Makes the grid work like a data-entry form. Enter or Right moves along a fixed column
    ''' sequence, Down and Up move between rows, and moving past the last row creates a new one.
    ''' Each move reopens the target cell for editing.
    ''' </summary>
    Private Sub GridHdr_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridHdr.KeyUp
        Dim f As DataRow
        Dim b As Integer
        Dim a As DataRow
        Dim i As Integer
        ' Delete and Backspace do nothing here beyond the empty-grid case. The inner branch only
        ' seeds a first row when there is no active cell and no rows.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GridHdr.ActiveCell) Then
            If IsNothing(GridHdr.ActiveCell) And GridHdr.Rows.Count = 0 Then

                ' The first row is numbered 1, and editing starts in the number column at index 1.
                f = DTIndosat.NewRow
                f(0) = 1
                DTIndosat.Rows.Add(f)
                GridHdr.Refresh()
                GridHdr.Rows(DTIndosat.Rows.Count - 1).Activate()
                GridHdr.ActiveRow.Cells(1).Activate()
                ' SendKeys F2 puts the newly active cell into edit mode, so the user can type
                ' straight away.
                SendKeys.Send("{F2}")
                Exit Sub
            End If
        Else
            Select Case e.KeyCode
                Case Keys.Return, Keys.Right

                    Dim strArray As String
                    ' The lowercased column text picks the next cell. The order is no, msisdn,
                    ' sales (index 11), then quantity columns 2 to 7 for denominations 2 through
                    ' 100.
                    strArray = GridHdr.ActiveCell.Column.ToString.ToLower

                    Select Case strArray
                        Case "no"
                            GridHdr.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")

                        Case "msisdn"
                            ' From msisdn the cursor jumps to the sales column before the
                            ' quantities, which matches the column order of the imported sheet.
                            GridHdr.ActiveRow.Cells(11).Activate()
                            SendKeys.Send("{F2}")
                        Case "sales"
                            GridHdr.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "2"
                            GridHdr.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "5"
                            GridHdr.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        Case "10"
                            GridHdr.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                        Case "25"
                            GridHdr.ActiveRow.Cells(6).Activate()
                            SendKeys.Send("{F2}")
                        Case "50"
                            GridHdr.ActiveRow.Cells(7).Activate()
                            SendKeys.Send("{F2}")
                        Case "100"
                            b = GridHdr.ActiveCell.Column.Index
                            ' From the last quantity column, Enter moves to the number cell of the
                            ' next row, or appends a row when the cursor is already on the last
                            ' one.
                            If GridHdr.ActiveRow.Index < GridHdr.Rows.Count - 1 Then
                                GridHdr.Rows(GridHdr.ActiveRow.Index + 1).Activate()
                                GridHdr.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            ElseIf GridHdr.ActiveRow.Index = GridHdr.Rows.Count - 1 Then
                                a = DTIndosat.NewRow
                                ' The new row number is the current row's number plus 1, so a row
                                ' numbered 5 is followed by 6 even if earlier numbers have gaps.
                                a(0) = GridHdr.ActiveRow.Cells(0).Value + 1

                                DTIndosat.Rows.Add(a)
                                GridHdr.Refresh()
                                GridHdr.Rows(DTIndosat.Rows.Count - 1).Activate()
                                GridHdr.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If

                    End Select

                Case Keys.Down
                    ' Down keeps the same column index. On the last row it first appends a row
                    ' numbered one higher.
                    i = GridHdr.ActiveCell.Column.Index
                    If GridHdr.ActiveRow.Index = GridHdr.Rows.Count - 1 Then
                        a = DTIndosat.NewRow
                        a(0) = GridHdr.ActiveRow.Cells(0).Value + 1

                        DTIndosat.Rows.Add(a)
                        GridHdr.Refresh()
                        GridHdr.Rows(DTIndosat.Rows.Count - 1).Activate()
                        ' Column index i was read before the new row was activated, so the cursor
                        ' stays in the same column.
                        GridHdr.ActiveRow.Cells(i).Activate()

                        SendKeys.Send("{F2}")
                    ElseIf GridHdr.ActiveRow.Index < GridHdr.Rows.Count - 1 Then
                        GridHdr.Rows(GridHdr.ActiveRow.Index + 1).Activate()
                        GridHdr.ActiveRow.Cells(i).Activate()
                        SendKeys.Send("{F2}")
                    End If

                Case Keys.Up
                    i = GridHdr.ActiveCell.Column.Index
                    ' Up stops at the first row.
                    If GridHdr.ActiveRow.Index > 0 Then
                        GridHdr.Rows(GridHdr.ActiveRow.Index - 1).Activate()
                        GridHdr.ActiveRow.Cells(i).Activate()
                        SendKeys.Send("{F2}")
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Exports the grid as shown, status columns included, to an .xls file. The file name is built
    ''' from strgbra and the current time in the -yyyyMMdd-HHmm pattern. Nothing happens when the
    ''' grid is empty.
    ''' </summary>
    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        If GridHdr.Rows.Count() > 0 Then
            Try
                ' Errors from writing the file are shown to the user rather than thrown.
                GrdExcelExp.Export(GridHdr, "d:\" & (strgbra).Trim & Now.ToString("-yyyyMMdd-HHmm") & ".xls")
                MessageBox.Show("Data telah diexport ke d:\" & (strgbra).Trim & Now.ToString("-yyyyMMdd-HHmm") & ".xls")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Processes each pending row in turn through validation, stock, attendance and pricing checks,
    ''' then writes an invoice for each row that passes. A failed check records its reason in column
    ''' 10, and the loop moves on to the next row.
    ''' </summary>
    Private Sub BtnInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInv.Click
        Dim i As Integer
        Dim strinvunit, strket2 As String
        Dim strinvsd As Integer
        Dim strinvArray() As String
        Dim no As Integer
        Me.Cursor = Cursors.WaitCursor
        ' UpdateData commits any cell still being edited to DTIndosat, so the values just typed
        ' are seen below.
        GridHdr.UpdateData()
        Dim totmyqty As Integer
        Dim strsales As String
        Dim strsd, strket, strkdcust As String
        Dim isprimary As Boolean
        Dim nom2, nom5, nom10, nom25, nom50, nom100 As Decimal
        Dim harga2, harga5, harga10, harga25, harga50, harga100 As Decimal
        Dim discrp As Integer
        Dim rowsx() As DataRow
        ' Only rows whose inv value equals 0 are processed. The array is taken before the loop, so
        ' changes made inside the loop do not change which rows are visited.
        rowsx = DTIndosat.Select("inv=0", "inv")
        For Each a As DataRow In rowsx
            ' isprimary is the single pass/fail flag for the row. Every check below can only clear
            ' it, and the invoice is written only if it is still True at the end.
            isprimary = True
            strket = ""

            ' A row without a number, or without any quantity, is skipped silently and column 10
            ' is left unchanged.
            If a(1).ToString.Trim = "" Or (a(2) = 0 And a(3) = 0 And a(4) = 0 And a(5) = 0 And a(6) = 0 And a(7) = 0) Then
                isprimary = False
            End If

            If isprimary Then
                isprimary = False
                ' ChkMkInvUnit returns text in the form result;value. A non-empty result part is
                ' stored as the rejection message. Otherwise the part after the semicolon becomes
                ' strket, which is used for the stock checks and for the @sd parameter.
                strinvunit = ChkMkInvUnit(a(1).ToString.Trim)
                strinvArray = strinvunit.Split(";".ToCharArray)
                Try
                    If Not strinvArray(0).Trim = "" Then
                        'sd ditolak
                        isprimary = False
                        a(10) = strinvArray(0).Trim
                    Else
                        isprimary = True
                        strket = strinvArray(1)
                        a(12) = strket

                        ' An empty second part is reported as not found. ChkMkInvUnit also returns
                        ' this after its own error, because it then sends just a semicolon.
                        If strket.Trim = "" Then
                            isprimary = False
                            a(10) = "SD tidak ketemu"
                        End If
                    End If
                Catch ex As Exception
                    ' The exception message is recorded only when the flag is already False at the
                    ' point of failure.
                    If Not isprimary Then a(10) = ex.Message
                End Try

            End If
            If isprimary Then

                ' Each requested denomination is checked against the stock held by strket. For
                ' example, 10 units of denomination 5 with F_StokUnit returning 7 fails, and the
                ' remaining 7 appears in the message. AndAlso on the later checks stops at the
                ' first shortage.
                If a(2) > 0 Then
                    totmyqty = F_StokUnit(strket, "2")
                    If totmyqty < a(2) Then

                        isprimary = False
                        a(10) = "Sisa Sal POS Denom 2 =" & totmyqty

                    End If

                End If
                totmyqty = 0
                If isprimary AndAlso a(3) > 0 Then
                    totmyqty = F_StokUnit(strket, "5")
                    If totmyqty < a(3) Then

                        isprimary = False
                        a(10) = "Sisa Sal POS Denom 5 =" & totmyqty

                    End If


                End If
                If isprimary AndAlso a(4) > 0 Then
                    totmyqty = F_StokUnit(strket, "10")
                    If totmyqty < a(4) Then

                        isprimary = False
                        a(10) = "Sisa Sal POS Denom 10 =" & totmyqty

                    End If


                End If
                If isprimary AndAlso a(5) > 0 Then
                    totmyqty = F_StokUnit(strket, "25")
                    If totmyqty < a(5) Then

                        isprimary = False
                        a(10) = "Sisa Sal POS Denom 25 =" & totmyqty

                    End If


                End If
                If isprimary AndAlso a(6) > 0 Then
                    totmyqty = F_StokUnit(strket, "50")
                    If totmyqty < a(6) Then

                        isprimary = False
                        a(10) = "Sisa Sal POS Denom 50 =" & totmyqty

                    End If


                End If
                If isprimary AndAlso a(7) > 0 Then
                    totmyqty = F_StokUnit(strket, "100")
                    If totmyqty < a(7) Then

                        isprimary = False
                        a(10) = "Sisa Sal POS Denom 100 =" & totmyqty

                    End If


                End If


                'cek apakah si sales masuk
                If isprimary Then
                    'cek absen
                    Dim ConA As New MySqlConnection
                    Dim cmdA As New MySqlCommand
                    ' ConA serves the customer and sales lookups, is closed after them, and is
                    ' opened again later for the insert.
                    ConA = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                    Dim Strmsgpes As String
                    Dim RdA As MySqlDataReader

                    Dim JamAbs As String
                    strkdcust = ""
                    i = 0
                    strsales = ""
                    strsd = ""
                    strket2 = ""
                    Strmsgpes = ""
                    ' TrxA starts as Nothing, so the rollback in the Catch receives Nothing when
                    ' the failure happens before a transaction begins.
                    Dim TrxA As MySqlTransaction = Nothing
                    Try
                        ConA.Open()
                        ' Finds the customer in this branch whose msisdn2 matches the row. With no
                        ' match, the code, region and category stay empty or 0, and the later
                        ' insert still uses those values.
                        Mysql = "select a.`code`,a.`name`,a.`sales`,a.`wilayah`,a.`category` from `master_customer` a,`master_customer_sev` b where a.`branch`=b.`branch` and a.`code`=b.`cd_cust` and a.`branch`=@bra and  b.`msisdn2`=@rs limit 1"
                        cmdA = New MySqlCommand(Mysql, ConA)
                        cmdA.Parameters.AddWithValue("@bra", strgbra)
                        cmdA.Parameters.AddWithValue("@rs", a(1).ToString.Trim)
                        ' Each reader on ConA is closed before the next command runs, because a
                        ' MySQL connection allows only one open reader at a time.
                        RdA = cmdA.ExecuteReader

                        While RdA.Read
                            strkdcust = IIf(IsDBNull(RdA.Item("code")), "", RdA.Item("code"))
                            strsd = IIf(IsDBNull(RdA.Item("wilayah")), "", RdA.Item("wilayah"))
                            ' The category is kept in i and later selects the header type code.
                            i = IIf(IsDBNull(RdA.Item("category")), 0, RdA.Item("category"))
                            strsales = IIf(IsDBNull(RdA.Item("sales")), "", RdA.Item("sales"))
                            ' A sales code typed in the sheet or grid takes priority over the
                            ' customer's default.
                            If a(11).ToString.Trim = "" Then a(11) = strsales
                            a(13) = IIf(IsDBNull(RdA.Item("name")), "", RdA.Item("name"))
                        End While
                        RdA.Close()
                        ' Looks up the nik of the chosen sales code. If none is found, the
                        ' attendance check is skipped entirely.
                        Mysql = "select `nik` from `master_sales` where `branch`=@bra and  `code`=@sales limit 1"
                        cmdA = New MySqlCommand(Mysql, ConA)
                        cmdA.Parameters.AddWithValue("@bra", strgbra)
                        cmdA.Parameters.AddWithValue("@sales", a(11).ToString.Trim)
                        RdA = cmdA.ExecuteReader

                        While RdA.Read

                            Strmsgpes = IIf(IsDBNull(RdA.Item("nik")), "", RdA.Item("nik"))

                        End While
                        RdA.Close()
                        ConA.Close()

                        If Strmsgpes.Trim <> "" Then
                            'ada sales
                            'cek absen di tbl personalia
                            Dim ConPer As New MySqlConnection
                            ConPer = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

                            JamAbs = ""
                            Try
                                ConPer.Open()
                                ' Checks attendance for the date picked in DTPTgl. An empty result
                                ' or a jam_msk value of 0 means the salesperson did not come in,
                                ' and the row fails.
                                Mysql = "select distinct `jam_msk` from `absensi` where `branch`=@bra and `trdate`=@trdate and `nik`=@nik limit 1"
                                cmdA = New MySqlCommand(Mysql, ConPer)
                                cmdA.Parameters.AddWithValue("@bra", strgbra)
                                cmdA.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                                cmdA.Parameters.AddWithValue("@nik", Strmsgpes)
                                RdA = cmdA.ExecuteReader
                                While RdA.Read
                                    JamAbs = IIf(IsDBNull(RdA.Item("jam_msk")), "", RdA.Item("jam_msk"))
                                End While

                                RdA.Close()
                            Catch ex As Exception
                            End Try
                            ' Errors in the attendance query are swallowed, which leaves JamAbs
                            ' empty and so fails the row below.
                            ConPer.Close()
                            If JamAbs = "" Then

                                isprimary = False
                                a(10) = "Sales ini tidak masuk"
                            Else
                                If Integer.Parse(JamAbs) = 0 Then

                                    isprimary = False
                                    a(10) = "Sales ini tidak masuk"
                                End If

                            End If

                        End If

                        strket2 = ""

                        ' The sales code is stored in uppercase, which is the form bound to @sales
                        ' in the header.
                        a(11) = a(11).ToString.ToUpper

                        ' Override prices, discount and total are reset and read again from the
                        ' text boxes for every row.
                        nom2 = 0 : nom5 = 0 : nom10 = 0 : nom25 = 0 : nom50 = 0 : nom100 = 0

                        ' A positive whole number in a TBoxC box overrides the price plan for that
                        ' denomination. For example, 4900 in TBoxC5 makes every unit of
                        ' denomination 5 cost 4900, and F_priceplan is not called for it.
                        If IsNumeric(TBoxC2.Text) AndAlso TBoxC2.Text > 0 Then nom2 = Integer.Parse(TBoxC2.Text)
                        If IsNumeric(TBoxC5.Text) AndAlso TBoxC5.Text > 0 Then nom5 = Integer.Parse(TBoxC5.Text)
                        If IsNumeric(TBoxC10.Text) AndAlso TBoxC10.Text > 0 Then nom10 = Integer.Parse(TBoxC10.Text)
                        If IsNumeric(TBoxC25.Text) AndAlso TBoxC25.Text > 0 Then nom25 = Integer.Parse(TBoxC25.Text)
                        If IsNumeric(TBoxC50.Text) AndAlso TBoxC50.Text > 0 Then nom50 = Integer.Parse(TBoxC50.Text)
                        If IsNumeric(TBoxC100.Text) AndAlso TBoxC100.Text > 0 Then nom100 = Integer.Parse(TBoxC100.Text)

                        harga2 = 0 : harga5 = 0 : harga10 = 0 : harga25 = 0 : harga50 = 0 : harga100 = 0
                        no = 0
                        discrp = 0
                        Try
                            ' TBoxDisc is a flat discount per unit; blank or invalid text leaves
                            ' it at 0.
                            If TBoxDisc.Text > 0 Then discrp = Integer.Parse(TBoxDisc.Text)
                        Catch ex As Exception

                        End Try

                        ' Without an override, the price comes from F_priceplan for the customer,
                        ' number, denomination and quantity, and a result of 0 or less fails the
                        ' row. Once the row has failed, the remaining lookups are skipped and
                        ' their prices fall back to the override values.
                        If a(2) > 0 And isprimary And nom2 = 0 Then
                            harga2 = NorneMexTra1.F_priceplan(strkdcust, a(1).ToString.Trim, "2", a(2), "sev")
                            If harga2 <= 0 Then

                                isprimary = False
                                a(10) = "Harga Denom salah, Nom 2 = 0 "
                            End If
                        Else
                            harga2 = nom2
                        End If
                        If a(3) > 0 And isprimary And nom5 = 0 Then
                            harga5 = NorneMexTra1.F_priceplan(strkdcust, a(1).ToString.Trim, "5", a(3), "sev")
                            If harga5 <= 0 Then

                                isprimary = False
                                a(10) = "Harga Denom salah, Nom 5 = 0 "
                            End If
                        Else
                            harga5 = nom5
                        End If

                        If a(4) > 0 And isprimary And nom10 = 0 Then
                            harga10 = NorneMexTra1.F_priceplan(strkdcust, a(1).ToString.Trim, "10", a(4), "sev")

                            If harga10 <= 0 Then

                                isprimary = False
                                a(10) = "Harga Denom salah, Nom 10 = 0 "
                            End If
                        Else
                            harga10 = nom10
                        End If

                        If a(5) > 0 And isprimary And nom25 = 0 Then
                            harga25 = NorneMexTra1.F_priceplan(strkdcust, a(1).ToString.Trim, "25", a(5), "sev")

                            If harga25 <= 0 Then

                                isprimary = False
                                a(10) = "Harga Denom salah, Nom 25 = 0 "
                            End If
                        Else
                            harga25 = nom25
                        End If

                        If a(6) > 0 And isprimary And nom50 = 0 Then
                            harga50 = NorneMexTra1.F_priceplan(strkdcust, a(1).ToString.Trim, "50", a(6), "sev")
                            If harga50 <= 0 Then

                                isprimary = False
                                a(10) = "Harga Denom salah, Nom 50 = 0 "
                            End If
                        Else
                            harga50 = nom50
                        End If

                        If a(7) > 0 And isprimary And nom100 = 0 Then
                            harga100 = NorneMexTra1.F_priceplan(strkdcust, a(1).ToString.Trim, "100", a(7), "sev")

                            If harga100 <= 0 Then

                                isprimary = False
                                a(10) = "Harga Denom salah, Nom 100 = 0 "
                            End If
                        Else
                            harga100 = nom100
                        End If
                        If isprimary Then
                            ' strinvsd is used as both trno and no_faktur, and it is generated
                            ' only after every check has passed.
                            strinvsd = NorneMexTra1.F_Generate(strgbra, "INV")

                            ' Each denomination with a positive quantity adds one detail tuple to
                            ' strket2. The first tuple starts the VALUES list, and later ones are
                            ' appended after a comma.
                            If a(2) > 0 Then
                                If discrp > 0 Then
                                    Dim totdisc, totper As Decimal
                                    ' Example: discrp 100, quantity 10 and price 2000 give totdisc
                                    ' 1000, totper 1000 / 20000 * 100 = 5, and add 20000 - 1000 =
                                    ' 19000 to the total.
                                    totdisc = discrp * a(2)

                                    ' totper is written with the invariant culture, so its decimal
                                    ' separator inside the SQL text is a dot.
                                    totper = (totdisc / (a(2) * harga2)) * 100
                                    If strket2.Trim = "" Then
                                        strket2 = " VALUES(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'2'," & a(2) & _
                                        "," & harga2 & "," & harga2 & "," & totper.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & totdisc & ")"
                                    Else
                                        strket2 = strket2 & ",(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'2'," & a(2) & _
                                        "," & harga2 & "," & harga2 & "," & totper.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & totdisc & ")"
                                    End If

                                    ' no is an Integer, so each addition is converted back to a
                                    ' whole number.
                                    no = no + (a(2) * harga2 - totdisc)
                                Else
                                    ' Without a discount, the percent and amount columns are
                                    ' written as 0.
                                    If strket2.Trim = "" Then
                                        strket2 = " VALUES(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'2'," & a(2) & _
                                        "," & harga2 & "," & harga2 & ",0,0)"
                                    Else
                                        strket2 = strket2 & ",(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'2'," & a(2) & _
                                        "," & harga2 & "," & harga2 & ",0,0)"
                                    End If

                                    no = no + (a(2) * harga2)
                                End If
                            End If

                            If a(3) > 0 Then
                                If discrp > 0 Then
                                    Dim totdisc, totper As Decimal
                                    totdisc = discrp * a(3)

                                    totper = (totdisc / (a(3) * harga5)) * 100

                                    If strket2.Trim = "" Then
                                        strket2 = " VALUES(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'5'," & a(3) & _
                                        "," & harga5 & "," & harga5 & "," & totper.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & totdisc & ")"
                                    Else
                                        strket2 = strket2 & ",(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                       "@sd,@rs,'5'," & a(3) & _
                                       "," & harga5 & "," & harga5 & "," & totper.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & totdisc & ")"
                                    End If

                                    no = no + (a(3) * harga5 - totdisc)
                                Else
                                    If strket2.Trim = "" Then
                                        strket2 = " VALUES(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'5'," & a(3) & _
                                        "," & harga5 & "," & harga5 & ",0,0)"
                                    Else
                                        strket2 = strket2 & ",(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                       "@sd,@rs,'5'," & a(3) & _
                                       "," & harga5 & "," & harga5 & ",0,0)"
                                    End If

                                    no = no + (a(3) * harga5)
                                End If
                            End If

                            If a(4) > 0 Then
                                If discrp > 0 Then
                                    Dim totdisc, totper As Decimal
                                    totdisc = discrp * a(4)

                                    totper = (totdisc / (a(4) * harga10)) * 100
                                    If strket2.Trim = "" Then
                                        strket2 = " VALUES(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'10'," & a(4) & _
                                        "," & harga10 & "," & harga10 & "," & totper.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & totdisc & ")"
                                    Else
                                        strket2 = strket2 & ",(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                       "@sd,@rs,'10'," & a(4) & _
                                       "," & harga10 & "," & harga10 & "," & totper.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & totdisc & ")"
                                    End If

                                    no = no + (a(4) * harga10 - totdisc)

                                Else
                                    If strket2.Trim = "" Then
                                        strket2 = " VALUES(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'10'," & a(4) & _
                                        "," & harga10 & "," & harga10 & ",0,0)"
                                    Else
                                        strket2 = strket2 & ",(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                       "@sd,@rs,'10'," & a(4) & _
                                       "," & harga10 & "," & harga10 & ",0,0)"
                                    End If
                                    no = no + (a(4) * harga10)
                                End If


                            End If
                            If a(5) > 0 Then
                                If discrp > 0 Then
                                    Dim totdisc, totper As Decimal
                                    totdisc = discrp * a(5)

                                    totper = (totdisc / (a(5) * harga25)) * 100
                                    If strket2.Trim = "" Then
                                        strket2 = " VALUES(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'25'," & a(5) & _
                                        "," & harga25 & "," & harga25 & "," & totper.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & totdisc & ")"
                                    Else
                                        strket2 = strket2 & ",(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                       "@sd,@rs,'25'," & a(5) & _
                                       "," & harga25 & "," & harga25 & "," & totper.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & totdisc & ")"
                                    End If

                                    no = no + (a(5) * harga25 - totdisc)
                                Else
                                    If strket2.Trim = "" Then
                                        strket2 = " VALUES(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'25'," & a(5) & _
                                        "," & harga25 & "," & harga25 & ",0,0)"
                                    Else
                                        strket2 = strket2 & ",(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                       "@sd,@rs,'25'," & a(5) & _
                                       "," & harga25 & "," & harga25 & ",0,0)"
                                    End If
                                    no = no + (a(5) * harga25)
                                End If


                            End If
                            If a(6) > 0 Then
                                If discrp > 0 Then
                                    Dim totdisc, totper As Decimal
                                    totdisc = discrp * a(6)

                                    totper = (totdisc / (a(6) * harga50)) * 100

                                    If strket2.Trim = "" Then
                                        strket2 = " VALUES(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'50'," & a(6) & _
                                        "," & harga50 & "," & harga50 & "," & totper.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & totdisc & ")"
                                    Else
                                        strket2 = strket2 & ",(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                       "@sd,@rs,'50'," & a(6) & _
                                       "," & harga50 & "," & harga50 & "," & totper.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & totdisc & ")"
                                    End If

                                    no = no + (a(6) * harga50 - totdisc)
                                Else
                                    If strket2.Trim = "" Then
                                        strket2 = " VALUES(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'50'," & a(6) & _
                                        "," & harga50 & "," & harga50 & ",0,0)"
                                    Else
                                        strket2 = strket2 & ",(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                       "@sd,@rs,'50'," & a(6) & _
                                       "," & harga50 & "," & harga50 & ",0,0)"
                                    End If
                                    no = no + (a(6) * harga50)
                                End If


                            End If
                            If a(7) > 0 Then
                                If discrp > 0 Then
                                    Dim totdisc, totper As Decimal
                                    totdisc = discrp * a(7)

                                    totper = (totdisc / (a(7) * harga100)) * 100
                                    If strket2.Trim = "" Then
                                        strket2 = " VALUES(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'100'," & a(7) & _
                                        "," & harga100 & "," & harga100 & "," & totper.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & totdisc & ")"
                                    Else
                                        strket2 = strket2 & ",(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                       "@sd,@rs,'100'," & a(7) & _
                                       "," & harga100 & "," & harga100 & "," & totper.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & totdisc & ")"
                                    End If

                                    no = no + (a(7) * harga100 - totdisc)
                                Else
                                    If strket2.Trim = "" Then
                                        strket2 = " VALUES(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                        "@sd,@rs,'100'," & a(7) & _
                                        "," & harga100 & "," & harga100 & ",0,0)"
                                    Else
                                        strket2 = strket2 & ",(@usr,@grp,@bra," & strinvsd & ",'3'," & _
                                       "@sd,@rs,'100'," & a(7) & _
                                       "," & harga100 & "," & harga100 & ",0,0)"
                                    End If
                                    no = no + (a(7) * harga100)
                                End If

                            End If
                            ' Category 1 gives header type '001'; any other value gives '002'. The
                            ' total in no is written to pay_cash, tagihan and tagihan_sev alike.
                            If i = 1 Then
                                Mysql = "INSERT INTO trhinvfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`type`,`ref_cons`,`ref_no`,`kd_cbg`,`no_faktur`,`type_cust`,`cd_cust`,`type_sales`,`cd_sales`,`cd_wil`,pay_cash,`tagihan`,`tagihan_sev`)"
                                ' trdate comes from DTPTgl in yyyyMMdd form, the same date the
                                ' attendance check used.
                                Mysql = Mysql & " VALUES(@usr,@grp,@bra," & strinvsd & ",'" & DTPTgl.Value.ToString("yyyyMMdd") & "','001','AAF',0,@kdcbg," & strinvsd & ",'3',@cust,'4',@sales,@wil," & no & "," & no & "," & no & ");"

                            Else
                                Mysql = "INSERT INTO trhinvfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`type`,`ref_cons`,`ref_no`,`kd_cbg`,`no_faktur`,`type_cust`,`cd_cust`,`type_sales`,`cd_sales`,`cd_wil`,pay_cash,`tagihan`,`tagihan_sev`)"
                                Mysql = Mysql & " VALUES(@usr,@grp,@bra," & strinvsd & ",'" & DTPTgl.Value.ToString("yyyyMMdd") & "','002','AAF',0,@kdcbg," & strinvsd & ",'3',@cust,'4',@sales,@wil," & no & "," & no & "," & no & ");"
                            End If


                            ' The detail tuples get their INSERT prefix here. Header and details
                            ' share one command text, so @usr, @grp, @bra and the other parameters
                            ' are bound once for both statements.
                            If Not strket2 = "" Then strket2 = "INSERT INTO `trdinvfc`(`user_edit`,`grpe`,`branch`,`trno`,`topup_type`,`from_MSISDN`,`to_MSISDN`,`product`,`qty`,`price`,`original_price`,`disc`,`disca`) " & strket2 & ";"
                            If Not strket2 = "" Or Not Mysql = "" Then
                                ConA.Open()
                                ' Mysql holds the header statement at this point, so the combined
                                ' text runs the header first and then the details.
                                strket2 = Mysql & vbCrLf & strket2
                                ' Both statements run inside one transaction that is committed
                                ' together. An error before Commit goes to PRollback in the Catch.
                                TrxA = ConA.BeginTransaction()
                                cmdA = New MySqlCommand(strket2, ConA)
                                cmdA.Transaction = TrxA
                                cmdA.Parameters.AddWithValue("@usr", strusr)
                                cmdA.Parameters.AddWithValue("@grp", strgrp)
                                cmdA.Parameters.AddWithValue("@bra", strgbra)
                                cmdA.Parameters.AddWithValue("@sd", strket.Trim)
                                cmdA.Parameters.AddWithValue("@rs", a(1).ToString.Trim)
                                cmdA.Parameters.AddWithValue("@kdcbg", If(strkdcbg, ""))
                                cmdA.Parameters.AddWithValue("@cust", strkdcust)
                                cmdA.Parameters.AddWithValue("@sales", a(11).ToString)
                                cmdA.Parameters.AddWithValue("@wil", strsd)
                                cmdA.ExecuteNonQuery()
                                TrxA.Commit()
                                ' TrxA is cleared after Commit, so a later failure in this row
                                ' does not pass a finished transaction to PRollback.
                                TrxA = Nothing

                                ' The invoice number, the total and SUKSES are written into the
                                ' row so the grid shows it as done.
                                a(8) = strinvsd
                                a(9) = no
                                a(10) = "SUKSES"

                            End If
                        End If
                    Catch ex As Exception
                        ' PRollback receives TrxA, which is Nothing unless the failure came
                        ' between BeginTransaction and Commit.
                        PRollback(TrxA)
                        MessageBox.Show("Error Code " & ex.Message)
                    End Try
                    ConA.Close()
                End If
            End If
        Next
        ' Refresh shows the status, invoice and total columns that the loop filled in.
        GridHdr.Refresh()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs the stored procedure sp_api_chk_inv2 for the branch and the given number and returns
    ''' its two output parameters joined by a semicolon. On any error it shows the message and
    ''' returns the values read so far, which is just a semicolon if nothing was read.
    ''' </summary>
    Function ChkMkInvUnit(ByVal strphone As String) As String
        Dim Cmd As MySql.Data.MySqlClient.MySqlCommand
        Dim Con As New MySql.Data.MySqlClient.MySqlConnection
        ' Each call opens and closes its own connection to the main database.
        Con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Cmd = New MySql.Data.MySqlClient.MySqlCommand
        Dim strhasil As String = ""
        Dim strsd As String = ""
        Try
            Con.Open()

            Cmd.Connection = Con
            Cmd.CommandText = "sp_api_chk_inv2"
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Parameters.AddWithValue("?strbra", strgbra)
            Cmd.Parameters("?strbra").Direction = ParameterDirection.Input

            Cmd.Parameters.AddWithValue("?strphrs", strphone)
            Cmd.Parameters("?strphrs").Direction = ParameterDirection.Input

            ' The output parameters are read only after ExecuteNonQuery returns.
            Cmd.Parameters.Add("?strhasil", MySqlDbType.String)
            Cmd.Parameters("?strhasil").Direction = ParameterDirection.Output
            Cmd.Parameters.Add("?str_sd", MySqlDbType.String)
            Cmd.Parameters("?str_sd").Direction = ParameterDirection.Output

            Cmd.ExecuteNonQuery()

            ' A null output makes the assignment to a String throw, so the Catch shows the error
            ' and the strings keep whatever was assigned before.
            strhasil = Cmd.Parameters("?strhasil").Value
            strsd = Cmd.Parameters("?str_sd").Value


        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Con.Close()
        Return strhasil & ";" & strsd
    End Function

    ''' <summary>
    ''' Returns the stock quantity for the given number and product in this branch, or 0 when no row
    ''' exists or the query fails. BtnInv_Click passes strket and denomination text such as 25.
    ''' </summary>
    Function F_StokUnit(ByVal strmsisdn As String, ByVal strprod As String) As Integer
        Dim valid As Boolean
        Dim myqty As Integer
        Dim Con As New MySql.Data.MySqlClient.MySqlConnection
        Con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        valid = False
        myqty = 0
        Dim Cmd As MySql.Data.MySqlClient.MySqlCommand
        Dim Rd As MySql.Data.MySqlClient.MySqlDataReader
        Try
            Con.Open()
            Mysql = "select  `qty` from `master_stock_detail1` where `branch`=@bra and `msisdn`=@msisdn and `product`=@prod limit 1"
            Cmd = New MySqlCommand(Mysql, Con)
            Cmd.Parameters.AddWithValue("@bra", strgbra)
            Cmd.Parameters.AddWithValue("@msisdn", strmsisdn)
            Cmd.Parameters.AddWithValue("@prod", strprod)
            Rd = Cmd.ExecuteReader
            ' limit 1 returns at most one row, so the loop simply keeps that row's value.
            While Rd.Read
                myqty = IIf(IsDBNull(Rd.Item("qty")), 0, Rd.Item("qty"))
            End While
            Rd.Close()
        Catch ex As Exception
        End Try
        ' The connection is closed on both the success and error paths, because the Catch swallows
        ' errors.
        Con.Close()
        Return myqty

    End Function

    ''' <summary>
    ''' Clicking an empty grid seeds row 1 and opens its number cell for editing, the same as the
    ''' empty-grid case in KeyUp.
    ''' </summary>
    Private Sub GridHdr_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridHdr.MouseClick
        Dim a As DataRow
        If GridHdr.Rows.Count = 0 Then
            a = DTIndosat.NewRow
            a(0) = 1
            DTIndosat.Rows.Add(a)
            GridHdr.Refresh()
            GridHdr.Rows(DTIndosat.Rows.Count - 1).Activate()
            GridHdr.ActiveRow.Cells(1).Activate()
            SendKeys.Send("{F2}")
        End If
    End Sub
End Class
