' Loads sale lines from an Excel sheet into the grid's DataTable and then turns each uninvoiced
' row into a MySQL invoice. BtnExell_Click merges sheet lines that share a phone number and sales
' code, one denomination at a time. Each row holds quantities in columns 3–11 for denominations 1,
' 2, 5, 10, 20, 25, 50, 100 and saldo, with prices in 15–23, modal values in 24–32 and the line
' total in 13. BtnInv_Click checks each row through ChkMkInvUnit and F_StokUnit, then inserts a
' header and its detail rows in one transaction and writes the outcome into columns 14 and 33. The
' grid event handlers colour rows and let the user add and move between rows from the keyboard or
' mouse.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports LumenWorks.Framework.IO.Csv
Imports System.Windows.Forms
Public Class FrmInvExcel1
    ''' <summary>
    ''' Scratch SQL text shared by BtnExell_Click, BtnInv_Click and F_StokUnit. F_StokUnit
    ''' overwrites it during BtnInv_Click's stock checks, so BtnInv_Click assigns it again before
    ''' building its insert.
    ''' </summary>
    Private Mysql As String
    ''' <summary>
    ''' Bound to ?kd_cbg in the invoice header. It is Public so the opening code can set it; while
    ''' it is Nothing an empty string is sent instead.
    ''' </summary>
    Public strkdcbg As String
    ''' <summary>
    ''' Supplies the MySQL connections, through F_con, for BtnInv_Click, ChkMkInvUnit and
    ''' F_StokUnit.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Used only for F_Generate, which yields the transaction number shared by the invoice header
    ''' and its details.
    ''' </summary>
    Dim NorneMexTra1 As New ObteNiaTra


    ''' <summary>
    ''' Reads Sheet1 of a chosen .xls file and rebuilds the grid table from it. A sheet line with a
    ''' non-blank RS is merged into the first existing row with the same msisdn and kd_sls whose
    ''' price and modal for that denomination agree or are still unset. Otherwise it becomes a new
    ''' row. The grand total is recomputed from column 13 at the end.
    ''' </summary>
    Private Sub BtnExell_Click(sender As Object, e As EventArgs) Handles BtnExell.Click
        Dim str_rs As String
        Dim str_sales As String
        Dim str_nom As String
        Dim JmlTrx As Decimal
        Dim Harga As Decimal
        Dim Modal As Decimal
        Dim SaldoH As Decimal
        Dim ins_gud As Boolean
        Dim i As Integer
        Dim MyOLEDb As System.Data.OleDb.OleDbConnection
        Dim Mycmd As System.Data.OleDb.OleDbCommand
        Dim ReaderExcel As System.Data.OleDb.OleDbDataReader = Nothing
        Dim nrow As DataRow

        ' Nothing happens when the dialog is cancelled; the table is cleared only once a file has
        ' been chosen.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            MyOLEDb = New System.Data.OleDb.OleDbConnection
            ' Jet 4.0 with Excel 8.0 reads the .xls format, and by default the first sheet row
            ' supplies the column names used in the SELECT below.
            MyOLEDb.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                OpenFileDialog1.FileName & _
                ";Extended Properties=""Excel 8.0;"""

            i = 0
            ' Existing grid rows, including rows already invoiced, are discarded before the import
            ' starts.
            DTIndosat.Rows.Clear()
            Me.CEdtTotal.Value = 0 'sets the grand total for the Grid to 0
            Try
            MyOLEDb.Open()
            Mysql = "SELECT RS,SALES,NOM,SALDO,JLH,HARGA,MODAL FROM [Sheet1$]"
            Mycmd = New System.Data.OleDb.OleDbCommand(Mysql, MyOLEDb)
            ' OleDb command timeouts are in seconds.
            Mycmd.CommandTimeout = 10000
            ReaderExcel = Mycmd.ExecuteReader

            i = 0
            While ReaderExcel.Read

                ' IIf evaluates both branches, so the cell is read either way; DBNull becomes an
                ' empty string here and zero for the numeric fields.
                str_rs = IIf(IsDBNull(ReaderExcel("rs")), "", ReaderExcel("rs"))
                str_sales = IIf(IsDBNull(ReaderExcel("sales")), "", ReaderExcel("sales"))
                str_nom = IIf(IsDBNull(ReaderExcel("nom")), "", ReaderExcel("nom"))
                ' Under late binding a non-numeric text cell fails to convert to Decimal, which
                ' ends the import in the Catch below; rows added before that line stay in the
                ' table.
                JmlTrx = IIf(IsDBNull(ReaderExcel("jlh")), 0, ReaderExcel("jlh"))
                Harga = IIf(IsDBNull(ReaderExcel("harga")), 0, ReaderExcel("harga"))
                Modal = IIf(IsDBNull(ReaderExcel("modal")), 0, ReaderExcel("modal"))
                SaldoH = IIf(IsDBNull(ReaderExcel("saldo")), 0, ReaderExcel("saldo"))
                str_rs = str_rs.Trim
                str_sales = str_sales.Trim
                str_nom = str_nom.Trim
                ' Lines with a blank RS are skipped entirely, so empty trailing sheet rows add
                ' nothing.
                If Not str_rs = "" Then
                    ' Reset once per sheet line. It becomes True only when a candidate row accepts
                    ' the line, and that row then ends the search.
                    ins_gud = False
                    ' Candidates are existing rows for the same msisdn and kd_sls. Apostrophes are
                    ' doubled so a value containing one does not break the filter expression.
                    For Each r In DTIndosat.Select("msisdn='" & str_rs.Replace("'", "''") & "' and kd_sls='" & str_sales.Replace("'", "''") & "'", "msisdn,kd_sls")
                        ' NOM picks the denomination. Each case uses quantity column n, price
                        ' column n+12 and modal column n+21; for example NOM 5 uses columns 5, 17
                        ' and 26.
                        Select Case str_nom
                            Case "1"
                                ' The line fits this row when its price equals the row's price for
                                ' the denomination, or when the row has no price yet and the line
                                ' has one. Example: row price 0 and line price 1500 merge and the
                                ' price becomes 1500, while row price 1500 and line price 1600 do
                                ' not, so a new row follows.
                                If Harga = r.Item(15) Or (Harga > 0 And r.Item(15) = 0) Then
                                    ' A positive modal must match the row's modal unless the row
                                    ' has no quantity for this denomination yet; a zero modal
                                    ' never blocks the merge.
                                    If Modal > 0 Then
                                        If Modal = r.Item(24) Or (r.Item(3) = 0) Then
                                            ins_gud = True
                                        End If
                                    Else
                                        ins_gud = True
                                    End If
                                    If ins_gud Then
                                        ' Modal is adopted only while the quantity is still zero,
                                        ' so the first contributing line sets it.
                                        If Modal > 0 And r.Item(3) = 0 Then
                                            r.Item(24) = Modal
                                        End If
                                        If Harga > 0 And r.Item(15) = 0 Then
                                            r.Item(15) = Harga
                                        End If
                                        ' Quantities accumulate: sheet lines of 10 and 5 for the
                                        ' same phone, sales code and price give 15 in one row.
                                        r.Item(3) += JmlTrx
                                    End If
                                End If
                            ' Cases 2 through 100 repeat the same rule on their own quantity,
                            ' price and modal columns.
                            Case "2"
                                If Harga = r.Item(16) Or (Harga > 0 And r.Item(16) = 0) Then
                                    If Modal > 0 Then
                                        If Modal = r.Item(25) Or (r.Item(4) = 0) Then
                                            ins_gud = True
                                        End If
                                    Else
                                        ins_gud = True
                                    End If
                                    If ins_gud Then
                                        If Modal > 0 And r.Item(4) = 0 Then
                                            r.Item(25) = Modal
                                        End If
                                        If Harga > 0 And r.Item(16) = 0 Then
                                            r.Item(16) = Harga
                                        End If
                                        r.Item(4) += JmlTrx
                                    End If
                                End If
                            Case "5"
                                If Harga = r.Item(17) Or (Harga > 0 And r.Item(17) = 0) Then
                                    If Modal > 0 Then
                                        If Modal = r.Item(26) Or (r.Item(5) = 0) Then
                                            ins_gud = True
                                        End If
                                    Else
                                        ins_gud = True
                                    End If
                                    If ins_gud Then
                                        If Modal > 0 And r.Item(5) = 0 Then
                                            r.Item(26) = Modal
                                        End If
                                        If Harga > 0 And r.Item(17) = 0 Then
                                            r.Item(17) = Harga
                                        End If
                                        r.Item(5) += JmlTrx
                                    End If
                                End If
                            Case "10"
                                If Harga = r.Item(18) Or (Harga > 0 And r.Item(18) = 0) Then
                                    If Modal > 0 Then
                                        If Modal = r.Item(27) Or (r.Item(6) = 0) Then
                                            ins_gud = True
                                        End If
                                    Else
                                        ins_gud = True
                                    End If
                                    If ins_gud Then
                                        If Modal > 0 And r.Item(6) = 0 Then
                                            r.Item(27) = Modal
                                        End If
                                        If Harga > 0 And r.Item(18) = 0 Then
                                            r.Item(18) = Harga
                                        End If
                                        r.Item(6) += JmlTrx
                                    End If
                                End If
                            Case "20"
                                If Harga = r.Item(19) Or (Harga > 0 And r.Item(19) = 0) Then
                                    If Modal > 0 Then
                                        If Modal = r.Item(28) Or (r.Item(7) = 0) Then
                                            ins_gud = True
                                        End If
                                    Else
                                        ins_gud = True
                                    End If
                                    If ins_gud Then
                                        If Modal > 0 And r.Item(7) = 0 Then
                                            r.Item(28) = Modal
                                        End If
                                        If Harga > 0 And r.Item(19) = 0 Then
                                            r.Item(19) = Harga
                                        End If
                                        r.Item(7) += JmlTrx
                                    End If
                                End If
                            Case "25"
                                If Harga = r.Item(20) Or (Harga > 0 And r.Item(20) = 0) Then
                                    If Modal > 0 Then
                                        If Modal = r.Item(29) Or (r.Item(8) = 0) Then
                                            ins_gud = True
                                        End If
                                    Else
                                        ins_gud = True
                                    End If
                                    If ins_gud Then
                                        If Modal > 0 And r.Item(8) = 0 Then
                                            r.Item(29) = Modal
                                        End If
                                        If Harga > 0 And r.Item(20) = 0 Then
                                            r.Item(20) = Harga
                                        End If
                                        r.Item(8) += JmlTrx
                                    End If
                                End If
                            Case "50"
                                If Harga = r.Item(21) Or (Harga > 0 And r.Item(21) = 0) Then
                                    If Modal > 0 Then
                                        If Modal = r.Item(30) Or (r.Item(9) = 0) Then
                                            ins_gud = True
                                        End If
                                    Else
                                        ins_gud = True
                                    End If
                                    If ins_gud Then
                                        If Modal > 0 And r.Item(9) = 0 Then
                                            r.Item(30) = Modal
                                        End If
                                        If Harga > 0 And r.Item(21) = 0 Then
                                            r.Item(21) = Harga
                                        End If
                                        r.Item(9) += JmlTrx
                                    End If
                                End If
                            Case "100"
                                If Harga = r.Item(22) Or (Harga > 0 And r.Item(22) = 0) Then
                                    If Modal > 0 Then
                                        If Modal = r.Item(31) Or (r.Item(10) = 0) Then
                                            ins_gud = True
                                        End If
                                    Else
                                        ins_gud = True
                                    End If
                                    If ins_gud Then
                                        If Modal > 0 And r.Item(10) = 0 Then
                                            r.Item(31) = Modal
                                        End If
                                        If Harga > 0 And r.Item(22) = 0 Then
                                            r.Item(22) = Harga
                                        End If
                                        r.Item(10) += JmlTrx
                                    End If
                                End If
                            ' Any other NOM, blank included, is treated as saldo and counts only
                            ' when SALDO is positive. The SALDO amount, not JLH, is added to
                            ' column 11.
                            Case Else
                                If SaldoH > 0 Then
                                    If Harga = r.Item(23) Or (Harga > 0 And r.Item(23) = 0) Then
                                        If Modal > 0 Then
                                            If Modal = r.Item(32) Or (r.Item(11) = 0) Then
                                                ins_gud = True
                                            End If
                                        Else
                                            ins_gud = True
                                        End If
                                    End If
                                    ' Because ins_gud was reset for this sheet line, this block
                                    ' runs only when the price and modal checks just above
                                    ' succeeded.
                                    If ins_gud Then
                                        If Modal > 0 And r.Item(11) = 0 Then
                                            r.Item(32) = Modal
                                        End If
                                        If Harga > 0 And r.Item(23) = 0 Then
                                            r.Item(23) = Harga
                                        End If
                                        r.Item(11) += SaldoH
                                    End If
                                End If
                        End Select
                        ' Column 13 is recomputed in full as the sum of quantity times price over
                        ' all nine denominations. Example: 10 of denomination 5 at 5200 plus 2 of
                        ' denomination 10 at 10100 gives 52000 + 20200 = 72200.
                        If ins_gud Then
                            r.Item(13) = (r.Item(3) * r.Item(15)) + (r.Item(4) * r.Item(16)) + (r.Item(5) * r.Item(17)) + _
                                (r.Item(6) * r.Item(18)) + (r.Item(7) * r.Item(19)) + (r.Item(8) * r.Item(20)) + _
                                (r.Item(9) * r.Item(21)) + (r.Item(10) * r.Item(22)) + (r.Item(11) * r.Item(23))
                            ' Stopping at the first accepting row keeps one sheet line from being
                            ' added to two rows.
                            Exit For
                        End If
                    Next

                    ' No candidate accepted the line, so it starts a new row.
                    If Not (ins_gud) Then
                        i += 1
                        nrow = DTIndosat.NewRow
                        ' i counts only rows created by this import, so rows are numbered 1, 2, 3
                        ' in creation order.
                        nrow(0) = i
                        nrow(1) = str_rs
                        nrow(2) = str_sales
                        Select Case str_nom
                            Case "1"
                                nrow(3) = JmlTrx
                                nrow(15) = Harga
                                nrow(24) = Modal
                            Case "2"
                                nrow(4) = JmlTrx
                                nrow(16) = Harga
                                nrow(25) = Modal
                            Case "5"
                                nrow(5) = JmlTrx
                                nrow(17) = Harga
                                nrow(26) = Modal
                            Case "10"
                                nrow(6) = JmlTrx
                                nrow(18) = Harga
                                nrow(27) = Modal
                            Case "20"
                                nrow(7) = JmlTrx
                                nrow(19) = Harga
                                nrow(28) = Modal
                            Case "25"
                                nrow(8) = JmlTrx
                                nrow(20) = Harga
                                nrow(29) = Modal
                            Case "50"
                                nrow(9) = JmlTrx
                                nrow(21) = Harga
                                nrow(30) = Modal
                            Case "100"
                                nrow(10) = JmlTrx
                                nrow(22) = Harga
                                nrow(31) = Modal
                            ' An unrecognised NOM with no positive SALDO still creates a row, but
                            ' it holds only the number, phone and sales code.
                            Case Else
                                If SaldoH > 0 Then
                                    nrow(11) = SaldoH
                                    nrow(23) = Harga
                                    nrow(32) = Modal
                                End If
                        End Select
                        ' Same total formula as for merged rows, applied to a row that so far
                        ' holds a single denomination.
                        nrow(13) = (nrow(3) * nrow(15)) + (nrow(4) * nrow(16)) + (nrow(5) * nrow(17)) + _
                                (nrow(6) * nrow(18)) + (nrow(7) * nrow(19)) + (nrow(8) * nrow(20)) + _
                                (nrow(9) * nrow(21)) + (nrow(10) * nrow(22)) + (nrow(11) * nrow(23))
                        DTIndosat.Rows.Add(nrow)

                    End If

                End If
            End While
            ReaderExcel.Close()


            ' The grand total is rebuilt after the loop by adding column 13 of every row, merged
            ' and new alike.
            For Each cdr In DTIndosat.Rows
                Me.CEdtTotal.Value = Me.CEdtTotal.Value + cdr(13)
            Next

            Catch ex As Exception
                ' Any failure, such as an unreadable file, a missing column or a bad cell value,
                ' is reported. Rows read before it remain in the grid.
                MessageBox.Show("Error Code " & ex.Message)
            Finally
                ' The reader may still be open if the loop threw; the connection and the cursor
                ' are restored in every case.
                If ReaderExcel IsNot Nothing AndAlso Not ReaderExcel.IsClosed Then ReaderExcel.Close()
                MyOLEDb.Close()
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Odd-indexed rows get a khaki background. Rows whose column 14 holds a positive value get
    ''' violet text; BtnInv_Click puts the invoice number there on success.
    ''' </summary>
    Private Sub GridHdr_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridHdr.InitializeRow

        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = 0
        End If
        ' Any exception while reading or comparing the cell is ignored, and the row keeps its
        ' default text colour.
        Try
            If GridHdr.Rows(e.Row.Index).Cells(14).Value > 0 Then
                e.Row.CellAppearance.ForeColor = Color.BlueViolet
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' On an empty grid this creates the first row; Down and Up move the active cell between rows,
    ''' and Down on the last row appends a new numbered row. Each move sends F2 so the target cell
    ''' opens in edit mode.
    ''' </summary>
    Private Sub GridHdr_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridHdr.KeyUp
        ' Delete and Backspace land in this branch so they never trigger navigation; when a cell
        ' is active they do nothing here.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GridHdr.ActiveCell) Then
            ' Only an empty grid with no active cell gets a starter row numbered 1, and editing
            ' begins in column 1.
            If IsNothing(GridHdr.ActiveCell) And GridHdr.Rows.Count = 0 Then
                Dim nrow As DataRow
                nrow = DTIndosat.NewRow
                nrow(0) = 1
                DTIndosat.Rows.Add(nrow)

                ' Refresh makes the new DataTable row visible to the grid before it is activated
                ' by index.
                GridHdr.Refresh()
                GridHdr.Rows(DTIndosat.Rows.Count - 1).Activate()
                GridHdr.ActiveRow.Cells(1).Activate()
                System.Windows.Forms.SendKeys.Send("{F2}")
                Return
            End If
        Else
            ' ActiveCell is not Nothing here, because that case was handled by the branch above.
            Select Case e.KeyCode
                ' Enter and Right are left to the grid's own handling.
                Case Keys.Enter, Keys.Right

                Case Keys.Down
                    Dim cell As Integer
                    cell = GridHdr.ActiveCell.Column.Index
                    Dim nrow As DataRow
                    ' On the last row Down appends a row and keeps the same column active; on any
                    ' other row it just moves down.
                    If GridHdr.ActiveRow.Index = GridHdr.Rows.Count - 1 Then
                        nrow = DTIndosat.NewRow
                        ' The new row is numbered one more than the active row's column 0, so 7
                        ' follows 6.
                        nrow(0) = GridHdr.ActiveRow.Cells(0).Value + 1
                        DTIndosat.Rows.Add(nrow)

                        GridHdr.Refresh()
                        GridHdr.Rows(DTIndosat.Rows.Count - 1).Activate()
                        GridHdr.ActiveRow.Cells(cell).Activate()
                        System.Windows.Forms.SendKeys.Send("{F2}")
                    ElseIf GridHdr.ActiveRow.Index < GridHdr.Rows.Count - 1 Then
                        GridHdr.Rows(GridHdr.ActiveRow.Index + 1).Activate()
                        GridHdr.ActiveRow.Cells(cell).Activate()
                        System.Windows.Forms.SendKeys.Send("{F2}")
                    End If
                ' Up on the first row does nothing.
                Case Keys.Up
                    Dim cell As Integer
                    cell = GridHdr.ActiveCell.Column.Index
                    If GridHdr.ActiveRow.Index > 0 Then
                        GridHdr.Rows(GridHdr.ActiveRow.Index - 1).Activate()
                        GridHdr.ActiveRow.Cells(cell).Activate()
                        System.Windows.Forms.SendKeys.Send("{F2}")
                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Exports all grid rows to an .xls file on drive D. The file name is the trimmed
    ''' NorneMexMod.strgbra plus a -yyyyMMdd-HHmm stamp. An empty grid is ignored.
    ''' </summary>
    Private Sub BtnExport_Click(sender As System.Object, e As System.EventArgs) Handles BtnExport.Click
        If GridHdr.Rows.Count > 0 Then
            Try
                GrdExcelExp.Export(GridHdr, "d:\" & NorneMexMod.strgbra.Trim & Now.ToString("-yyyyMMdd-HHmm") & ".xls")
                MessageBox.Show("Data telah diexport ke d:\" & NorneMexMod.strgbra.Trim & Now.ToString("-yyyyMMdd-HHmm") & ".xls")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Invoices every row selected by inv=0. A row needs a phone, a sales code, some quantity and
    ''' some price, and ChkMkInvUnit must return no error and a source number. The stock at that
    ''' source must cover each non-zero quantity. A passing row gets a customer lookup, a new
    ''' transaction number and one header plus detail rows in a single MySQL transaction. Column 33
    ''' receives SUKSES or the reason for failure.
    ''' </summary>
    Private Sub BtnInv_Click(sender As System.Object, e As System.EventArgs) Handles BtnInv.Click
        Dim ChkIsi As String
        Dim str_sd As String
        Dim ins_sav As Boolean
        Dim hasil() As String
        Dim StokPOS As Integer
        Me.Cursor = Cursors.WaitCursor
        ' Without this, a value still open in the editor would be missed by the Select below.
        GridHdr.UpdateData() 'update value grid kolom terakhir
        ' Select returns an array up front, so changing columns inside the loop does not change
        ' which rows are visited.
        For Each r In DTIndosat.Select("inv=0", "inv")
            ins_sav = True
            str_sd = ""

            ' The row is skipped without any status message if its phone or sales code is blank,
            ' if every quantity in columns 3–11 is zero, or if every price in 15–23 is zero.
            If r(1).ToString.Trim = "" Or r(2).ToString.Trim = "" Or _
             (r(3) = 0 And r(4) = 0 And r(5) = 0 And r(6) = 0 And r(7) = 0 And r(8) = 0 _
             And r(9) = 0 And r(10) = 0 And r(11) = 0) Or _
               (r(15) = 0 And r(16) = 0 And r(17) = 0 And r(18) = 0 And r(19) = 0 _
             And r(20) = 0 And r(21) = 0 And r(22) = 0 And r(23) = 0) Then
                ins_sav = False
            Else
                ins_sav = False
                ' ChkMkInvUnit returns its two outputs joined by a semicolon. An empty first part
                ' means the check passed; the second part is the source number used for the stock
                ' checks and for from_msisdn.
                ChkIsi = ChkMkInvUnit(r(1).ToString.Trim)
                hasil = ChkIsi.Split(";")
                Try
                    If Not hasil(0).Trim = "" Then
                        ins_sav = False
                        ' The check's message becomes the row status and the row is skipped.
                        r(33) = hasil(0).Trim
                        GoTo nAp
                    Else
                        ins_sav = True
                        str_sd = hasil(1)
                        ' The source number is shown in column 12 even if the row fails later.
                        r(12) = str_sd
                        If str_sd.Trim = "" Then
                            ins_sav = False
                            ' An empty source also stops the row. When ChkMkInvUnit itself failed
                            ' it returns just ";", which ends here.
                            r(33) = "SD tidak ketemu"
                        End If
                    End If
                Catch ex As Exception
                    ' An exception is recorded as the status only while the row has not yet passed
                    ' the check.
                    If Not ins_sav Then
                        r(33) = ex.Message
                    End If
                End Try
            End If
' Rejected rows and failed checks both arrive here with ins_sav False, so nothing more happens for
' them.
nAp:
            If ins_sav Then
                ' Stock checks run in denomination order and stop at the first shortfall. Example:
                ' 50 of denomination 10 against a stock of 30 stores a status ending in 30 and
                ' skips the row.
                If r(3) > 0 Then
                    ' F_StokUnit returns 0 for a missing row or any error, so in those cases any
                    ' positive quantity fails.
                    StokPOS = F_StokUnit(str_sd, "1")
                    If StokPOS < r(3) Then
                        ins_sav = False
                        r(33) = "Sisa Sal POS Denom 1 =" & StokPOS
                    End If
                End If
                StokPOS = 0
                If ins_sav Then
                    If r(4) > 0 Then
                        StokPOS = F_StokUnit(str_sd, "2")
                        If StokPOS < r(4) Then
                            ins_sav = False
                            r(33) = "Sisa Sal POS Denom 2 =" & StokPOS
                        End If
                    End If
                End If
                StokPOS = 0
                If ins_sav Then
                    If r(5) > 0 Then
                        StokPOS = F_StokUnit(str_sd, "5")
                        If StokPOS < r(5) Then
                            ins_sav = False
                            r(33) = "Sisa Sal POS Denom 5 =" & StokPOS
                        End If
                    End If
                End If

                StokPOS = 0
                If ins_sav Then
                    If r(6) > 0 Then
                        StokPOS = F_StokUnit(str_sd, "10")
                        If StokPOS < r(6) Then
                            ins_sav = False
                            r(33) = "Sisa Sal POS Denom 10 =" & StokPOS
                        End If
                    End If
                End If

                StokPOS = 0
                If ins_sav Then
                    If r(7) > 0 Then
                        StokPOS = F_StokUnit(str_sd, "20")
                        If StokPOS < r(7) Then
                            ins_sav = False
                            r(33) = "Sisa Sal POS Denom 20 =" & StokPOS
                        End If
                    End If
                End If

                StokPOS = 0
                If ins_sav Then
                    If r(8) > 0 Then
                        StokPOS = F_StokUnit(str_sd, "25")
                        If StokPOS < r(8) Then
                            ins_sav = False
                            r(33) = "Sisa Sal POS Denom 25 =" & StokPOS
                        End If
                    End If
                End If

                StokPOS = 0
                If ins_sav Then
                    If r(9) > 0 Then
                        StokPOS = F_StokUnit(str_sd, "50")
                        If StokPOS < r(9) Then
                            ins_sav = False
                            r(33) = "Sisa Sal POS Denom 50 =" & StokPOS
                        End If
                    End If
                End If

                StokPOS = 0
                If ins_sav Then
                    If r(10) > 0 Then
                        StokPOS = F_StokUnit(str_sd, "100")
                        If StokPOS < r(10) Then
                            ins_sav = False
                            r(33) = "Sisa Sal POS Denom 100 =" & StokPOS
                        End If
                    End If
                End If

                StokPOS = 0
                If ins_sav Then
                    If r(11) > 0 Then
                        ' Saldo stock is looked up under product SALDO and compared with the saldo
                        ' amount in column 11.
                        StokPOS = F_StokUnit(str_sd, "SALDO")
                        If StokPOS < r(11) Then
                            ins_sav = False
                            r(33) = "Sisa Sal POS Denom SALDO =" & StokPOS
                        End If
                    End If
                End If


                ' Every check passed, so the row is written to MySQL from here.
                If ins_sav Then
                    Dim ConMySql As MySqlConnection = New MySqlConnection
                    Dim Scom As MySqlCommand = New MySqlCommand
                    ConMySql = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                    Dim dr As MySqlDataReader
                    Dim rsno As String = ""
                    Dim nosales As String = ""
                    Dim NoTrWil As String = ""
                    Dim StrSqlD As String = ""
                    Dim strCust As Integer
                    Dim iNoTR As Integer
                    ' From here it means a customer record was found for the phone.
                    ins_sav = False
                    Dim nom_inv As Integer
                    Dim TrxMySql As MySqlTransaction = Nothing

                    Try
                        ConMySql.Open()

                        'Tgl trx sama kita invoice 
                        Mysql = "select a.`code`,a.`name`,a.`sales`,a.`wilayah`,a.`category` from `master_customer` a," & _
                            "`master_customer_sev` b where a.`branch`=b.`branch` and a.`code`=b.`cd_cust` and " & _
                            "a.`branch`=?strbra and  b.`msisdn2`=?msisdn limit 1"
                        ' Finds the customer in this branch whose msisdn2 equals the row's phone.
                        ' The code, wilayah, category and sales values feed the header insert.
                        Scom = New MySqlCommand(Mysql, ConMySql)
                        Scom.Parameters.AddWithValue("?strbra", NorneMexMod.strgbra)
                        Scom.Parameters.AddWithValue("?msisdn", r(1).ToString.Trim)
                        dr = Scom.ExecuteReader
                        While dr.Read
                            rsno = IIf(IsDBNull(dr("code")), "", dr("code"))
                            NoTrWil = IIf(IsDBNull(dr("wilayah")), "", dr("wilayah"))
                            strCust = IIf(IsDBNull(dr("category")), 0, dr("category"))
                            nosales = IIf(IsDBNull(dr("sales")), "", dr("sales"))  'KD Sales Internal
                            If r(2).ToString.Trim = "" Then r(2) = nosales
                            ' With no matching customer ins_sav stays False, so nothing is
                            ' inserted and the row gets no status message.
                            ins_sav = True
                        End While
                        ' The reader must be closed before the same connection can run the insert.
                        dr.Close()

                        StrSqlD = ""
                        nom_inv = 0
                        If ins_sav Then
                            'Tgl trx sama kita invoice 
                            iNoTR = Me.NorneMexTra1.F_Generate(NorneMexMod.strgbra, "INV")

                            ' Each denomination with a positive quantity adds one VALUES tuple to
                            ' the detail insert. The first tuple starts with VALUES and later ones
                            ' with a comma. The price placeholder fills both price and
                            ' original_price.
                            If r(3) > 0 Then  'denom 1=3
                                If StrSqlD.Trim = "" Then
                                    StrSqlD = " VALUES(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'1'," & _
                                        "?qty1,?price1,?price1,0,0,?modal1)"
                                Else
                                    StrSqlD = StrSqlD & ",(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'1'," & _
                                        "?qty1,?price1,?price1,0,0,?modal1)"

                                End If
                                ' nom_inv sums quantity times price and is an Integer, so a
                                ' fractional result is rounded when assigned. Example: 3 of
                                ' denomination 1 at 1500 plus 2 of denomination 5 at 5300 gives
                                ' 4500 + 10600 = 15100.
                                nom_inv = nom_inv + (r(3) * r(15))
                            End If

                            If r(4) > 0 Then  'denom 2=4
                                If StrSqlD.Trim = "" Then
                                    StrSqlD = " VALUES(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'2'," & _
                                         "?qty2,?price2,?price2,0,0,?modal2)"
                                Else
                                    StrSqlD = StrSqlD & ",(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'2'," & _
                                         "?qty2,?price2,?price2,0,0,?modal2)"
                                End If
                                nom_inv = nom_inv + (r(4) * r(16))
                            End If

                            If r(5) > 0 Then  'denom 5 =5
                                If StrSqlD.Trim = "" Then
                                    StrSqlD = " VALUES(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'5'," & _
                                        "?qty5,?price5,?price5,0,0,?modal5)"
                                Else
                                    StrSqlD = StrSqlD & ",(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'5'," & _
                                        "?qty5,?price5,?price5,0,0,?modal5)"
                                End If
                                nom_inv = nom_inv + (r(5) * r(17))
                            End If

                            If r(6) > 0 Then  'denom 10 =6
                                If StrSqlD.Trim = "" Then
                                    StrSqlD = " VALUES(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'10'," & _
                                        "?qty10,?price10,?price10,0,0,?modal10)"
                                Else
                                    StrSqlD = StrSqlD & ",(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'10'," & _
                                        "?qty10,?price10,?price10,0,0,?modal10)"
                                End If
                                nom_inv = nom_inv + (r(6) * r(18))
                            End If

                            If r(7) > 0 Then  'denom 20=7
                                If StrSqlD.Trim = "" Then
                                    StrSqlD = " VALUES(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'20'," & _
                                        "?qty20,?price20,?price20,0,0,?modal20)"
                                Else
                                    StrSqlD = StrSqlD & ",(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'20'," & _
                                        "?qty20,?price20,?price20,0,0,?modal20)"
                                End If
                                nom_inv = nom_inv + (r(7) * r(19))
                            End If

                            If r(8) > 0 Then  'denom 25=8

                                If StrSqlD.Trim = "" Then
                                    StrSqlD = " VALUES(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'25'," & _
                                        "?qty25,?price25,?price25,0,0,?modal25)"
                                Else
                                    StrSqlD = StrSqlD & ",(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'25'," & _
                                        "?qty25,?price25,?price25,0,0,?modal25)"
                                End If
                                nom_inv = nom_inv + (r(8) * r(20))
                            End If

                            If r(9) > 0 Then  'denom 50 =9
                                If StrSqlD.Trim = "" Then

                                    StrSqlD = " VALUES(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'50'," & _
                                        "?qty50,?price50,?price50,0,0,?modal50)"
                                Else
                                    StrSqlD = StrSqlD & ",(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'50'," & _
                                        "?qty50,?price50,?price50,0,0,?modal50)"

                                End If
                                nom_inv = nom_inv + (r(9) * r(21))
                            End If

                            If r(10) > 0 Then  'denom 100 =10
                                If StrSqlD.Trim = "" Then

                                    StrSqlD = " VALUES(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'100'," & _
                                        "?qty100,?price100,?price100,0,0,?modal100)"
                                Else
                                    StrSqlD = StrSqlD & ",(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'100'," & _
                                        "?qty100,?price100,?price100,0,0,?modal100)"
                                End If
                                nom_inv = nom_inv + (r(10) * r(22))
                            End If


                            ' Saldo placeholders use the lowercase key saldo, which matches the
                            ' denKey entry bound below.
                            If r(11) > 0 Then  'denom saldo =11
                                If StrSqlD.Trim = "" Then

                                    StrSqlD = " VALUES(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'SALDO'," & _
                                        "?qtysaldo,?pricesaldo,?pricesaldo,0,0,?modalsaldo)"
                                Else
                                    StrSqlD = StrSqlD & ",(?user_edit,?grpe,?branch," & _
                                        "?trno,'3',?from_msisdn,?to_msisdn,'SALDO'," & _
                                        "?qtysaldo,?pricesaldo,?pricesaldo,0,0,?modalsaldo)"
                                End If
                                nom_inv = nom_inv + (r(11) * r(23))
                            End If

                            ' Customer category 1 gets header type '001' and any other category
                            ' '002'. The same total goes to pay_cash, tagihan and tagihan_sev, and
                            ' the transaction number also serves as no_faktur.
                            If strCust = 1 Then
                                Mysql = "INSERT INTO trhinvfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`type`,`ref_cons`,`ref_no`,`kd_cbg`,`no_faktur`,`type_cust`,`cd_cust`,`type_sales`,`cd_sales`,`cd_wil`,pay_cash,`tagihan`,`tagihan_sev`)"
                                Mysql = Mysql & " VALUES(?user_edit,?grpe,?branch," & _
                                "?trno,?trdate,'001','AAF',0,?kd_cbg,?trno,'3',?cd_cust,'4',?cd_sales,?cd_wil,?nom_inv,?nom_inv,?nom_inv);"
                            Else
                                Mysql = "INSERT INTO trhinvfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`type`,`ref_cons`,`ref_no`,`kd_cbg`,`no_faktur`,`type_cust`,`cd_cust`,`type_sales`,`cd_sales`,`cd_wil`,pay_cash,`tagihan`,`tagihan_sev`)"
                                Mysql = Mysql & " VALUES(?user_edit,?grpe,?branch," & _
                                    "?trno,?trdate,'002','AAF',0,?kd_cbg,?trno,'3',?cd_cust,'4',?cd_sales,?cd_wil,?nom_inv,?nom_inv,?nom_inv);"
                            End If
                            If Not StrSqlD = "" Then
                                StrSqlD = "INSERT INTO `trdinvfc`(`user_edit`,`grpe`,`branch`,`trno`,`topup_type`,`from_MSISDN`,`to_MSISDN`,`product`,`qty`,`price`,`original_price`,`disc`,`disca`,`harga_modal`) " & _
                               StrSqlD & ";"
                            End If

                            ' Mysql was set just above, so this block runs for every row that
                            ' found a customer.
                            If Not StrSqlD = "" Or Not Mysql = "" Then
                                ' The header and detail statements go to the server as one command
                                ' text inside one transaction; the commit follows only after that
                                ' command succeeds.
                                StrSqlD = Mysql & vbCrLf & StrSqlD
                                TrxMySql = ConMySql.BeginTransaction()
                                Scom = New MySqlCommand(StrSqlD, ConMySql)
                                Scom.Transaction = TrxMySql
                                ' Each placeholder is bound once, so the same ?trno, ?branch and
                                ' ?user_edit serve the header and every detail tuple.
                                Scom.Parameters.AddWithValue("?to_msisdn", r(1).ToString.Trim)
                                Scom.Parameters.AddWithValue("?cd_sales", r(2).ToString)
                                Scom.Parameters.AddWithValue("?user_edit", strusr)
                                Scom.Parameters.AddWithValue("?grpe", NorneMexMod.strgrp)
                                Scom.Parameters.AddWithValue("?branch", NorneMexMod.strgbra)
                                Scom.Parameters.AddWithValue("?trno", iNoTR)
                                Scom.Parameters.AddWithValue("?trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                                Scom.Parameters.AddWithValue("?kd_cbg", If(strkdcbg, ""))
                                Scom.Parameters.AddWithValue("?cd_cust", rsno)
                                Scom.Parameters.AddWithValue("?cd_wil", NoTrWil)
                                Scom.Parameters.AddWithValue("?nom_inv", nom_inv)
                                Scom.Parameters.AddWithValue("?from_msisdn", str_sd.Trim)
                                ' All nine denominations are bound whichever tuples were emitted,
                                ' from columns 3+n, 15+n and 24+n. For example n = 3 binds ?qty10,
                                ' ?price10 and ?modal10 from columns 6, 18 and 27.
                                Dim denKey() As String = {"1", "2", "5", "10", "20", "25", "50", "100", "saldo"}
                                For iDen As Integer = 0 To denKey.Length - 1
                                    Scom.Parameters.AddWithValue("?qty" & denKey(iDen), r(3 + iDen))
                                    Scom.Parameters.AddWithValue("?price" & denKey(iDen), r(15 + iDen))
                                    Scom.Parameters.AddWithValue("?modal" & denKey(iDen), r(24 + iDen))
                                Next
                                Scom.ExecuteNonQuery()
                                TrxMySql.Commit()
                                ' Cleared after the commit so the Catch never receives a committed
                                ' transaction.
                                TrxMySql = Nothing
                                ' InitializeRow colours the row from this invoice number. Column
                                ' 13 is replaced by the invoiced total.
                                r(14) = iNoTR
                                r(13) = nom_inv
                                r(33) = "SUKSES"
                            End If
                        End If
                    Catch ex As Exception
                        ' TrxMySql is still Nothing if the failure came before BeginTransaction.
                        ' The error is shown, but the row's status column is left as it was.
                        PRollback(TrxMySql)
                        MessageBox.Show("Error Code " & ex.Message)
                    End Try
                    ' Reached after success or a handled failure, because the Catch does not
                    ' rethrow.
                    ConMySql.Close()
                End If
            End If
        Next
        ' Repaints the grid so the new statuses and the violet text of invoiced rows appear.
        GridHdr.Refresh()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs stored procedure sp_api_chk_inv2 for the branch and phone, and returns its two outputs
    ''' joined as "strhasil;str_sd". If an exception occurs before the outputs are read, it shows
    ''' the message and returns ";".
    ''' </summary>
    Public Function ChkMkInvUnit(strphone As String) As String
        Dim ConMySql As MySqlConnection = New MySqlConnection
        Dim Scom As MySqlCommand
        ConMySql = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Scom = New MySqlCommand
        ChkMkInvUnit = ""
        Dim strsd As String = ""
        Try
            ConMySql.Open()
            Scom.Connection = ConMySql
            ' The parameter names must match the procedure's own. Both output parameters are read
            ' after ExecuteNonQuery.
            Scom.CommandText = "sp_api_chk_inv2"
            Scom.CommandType = CommandType.StoredProcedure
            Scom.Parameters.AddWithValue("?strbra", NorneMexMod.strgbra)
            Scom.Parameters("?strbra").Direction = ParameterDirection.Input
            Scom.Parameters.AddWithValue("?strphrs", strphone)
            Scom.Parameters("?strphrs").Direction = ParameterDirection.Input
            Scom.Parameters.Add("?strhasil", MySqlDbType.String)
            Scom.Parameters("?strhasil").Direction = ParameterDirection.Output
            Scom.Parameters.Add("?str_sd", MySqlDbType.String)
            Scom.Parameters("?str_sd").Direction = ParameterDirection.Output
            Scom.ExecuteNonQuery()
            ChkMkInvUnit = Scom.Parameters("?strhasil").Value
            strsd = Scom.Parameters("?str_sd").Value
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ConMySql.Close()
        ' The separator is always appended, so BtnInv_Click's Split yields at least two parts.
        Return ChkMkInvUnit & ";" & strsd
    End Function

    ''' <summary>
    ''' Returns the qty from master_stock_detail1 for the branch, source number and product. It
    ''' returns 0 when there is no row, when the value is null, or on any error, since exceptions
    ''' are swallowed.
    ''' </summary>
    Public Function F_StokUnit(ByVal strmsisdn As String, ByVal strprod As String) As Integer
        Dim ConMySql As MySqlConnection = New MySqlConnection
        ConMySql = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim Scom As MySqlCommand
        Dim rdr As MySqlDataReader
        Dim ins_akun As Boolean = False
        F_StokUnit = 0
        Try
            ConMySql.Open()

            ' This overwrites the shared Mysql field, which is why BtnInv_Click sets it again
            ' before its insert.
            Mysql = "select  `qty` from `master_stock_detail1` where `branch`=?strbra and `msisdn`=?strmsisdn and `product`=?strprod limit 1"

            Scom = New MySqlCommand(Mysql, ConMySql)
            Scom.Parameters.AddWithValue("?strbra", NorneMexMod.strgbra)
            Scom.Parameters.AddWithValue("?strmsisdn", strmsisdn)
            Scom.Parameters.AddWithValue("?strprod", strprod)
            rdr = Scom.ExecuteReader
            While rdr.Read
                ' Because of limit 1, at most one value is read.
                F_StokUnit = IIf(IsDBNull(rdr("qty")), 0, rdr("qty"))
            End While
            rdr.Close()
        Catch ex As Exception
        End Try
        ConMySql.Close()

    End Function

    ''' <summary>
    ''' Clicking an empty grid creates row 1 and starts editing its column 1, the same as the
    ''' empty-grid case in GridHdr_KeyUp.
    ''' </summary>
    Private Sub GridHdr_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridHdr.MouseClick
        If GridHdr.Rows.Count = 0 Then
            Dim nrow As DataRow
            nrow = DTIndosat.NewRow
            nrow(0) = 1
            DTIndosat.Rows.Add(nrow)

            GridHdr.Refresh()
            GridHdr.Rows(DTIndosat.Rows.Count - 1).Activate()
            GridHdr.ActiveRow.Cells(1).Activate()
            System.Windows.Forms.SendKeys.Send("{F2}")
        End If
    End Sub
End Class
