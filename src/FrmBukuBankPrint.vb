' Lets the user pick an account number from the current branch's bank list, choose a date range
' and preview a Crystal report of that account's movements. Load fills DtBank once and binds it to
' CboRekening. The Enter key then moves focus from the account to the first date, the second date
' and the preview button. BtnPreview_Click reads a starting figure from msbbkfa, then reads the
' detail rows for the range and adds a running total to each. It hands the filled DSAR set and the
' header parameters to RptFrmBukuBank, and intfprint, set before preview, decides whether the
' viewer offers printing.
Imports MySql.Data.MySqlClient
Public Class FrmBukuBankPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mycn As New MySqlConnection
    Dim mySQL, strpes, strformcode As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Print switch read at the end of each preview: 1 shows the viewer's print button, and any
    ''' other value, including the default 0, hides it.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Lookup table bound to CboRekening, with the account number at index 0, the name at index 1
    ''' and the code at index 2; BtnPreview_Click reads the name from cell 1 of the active row.
    ''' </summary>
    Public DtBank As New DataTable

    Private Sub FrmBukuBankPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        CboRekening.Focus()
    End Sub

    Private Sub FrmBukuBankPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MDIF As FrmMain = Me.MdiParent

        ' Width is capped at 900 and height is fixed at 504, so a parent 800 wide gives an 800 by
        ' 504 form.
        If MDIF.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MDIF.Width, 504)
        End If

        Dim namabank As New DataColumn
        Dim Kodebank As New DataColumn
        Dim norek As New DataColumn

        namabank.Caption = "Kode"
        Kodebank.Caption = "Nama"
        norek.Caption = "No. Rek"
        norek.ColumnName = "norek"

        ' Column order decides the index-based writes below and the widths set after binding, so
        ' the account number must be added first.
        DtBank.Columns.Add(norek)
        DtBank.Columns.Add(Kodebank)
        DtBank.Columns.Add(namabank)

        Dim conRET As New MySqlConnection

        conRET = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            conRET.Open()
            mySQL = "select name, code,norek from master_bank where `branch`=@branch order by name"

            myCommand = New MySqlCommand(mySQL, conRET)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim myDR As MySqlDataReader
            myDR = myCommand.ExecuteReader
            Do While myDR.Read
                Dim dr As DataRow
                dr = DtBank.NewRow()
                ' Null values become empty strings so that each row holds text in every column.
                dr.Item(1) = IIf(IsDBNull(myDR("name")) = True, "", myDR("name"))
                dr.Item(2) = IIf(IsDBNull(myDR("code")) = True, "", myDR("code"))
                dr.Item(0) = IIf(IsDBNull(myDR("norek")) = True, "", myDR("norek"))
                DtBank.Rows.Add(dr)
            Loop
            myDR.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The connection is closed outside the Try, so it closes after a failed read too, and the
        ' combo is still bound with any rows read before the error.
        conRET.Close()

        CboRekening.DataSource = DtBank
        CboRekening.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboRekening.DisplayLayout.Bands(0).Columns(1).Width = 210
        CboRekening.DisplayLayout.Bands(0).Columns(2).Width = 40
    End Sub


    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Only a height of exactly 30 counts as collapsed, and the viewer's top padding changes
        ' with the box (130 or 44) so the report stays visible below it.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub CboRekening_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboRekening.KeyDown
        If e.KeyCode = Keys.Enter Then
            DTPTgl1.Focus()
        End If
    End Sub
    Private Sub CboRekening_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboRekening.RowSelected
        DTPTgl1.Focus()
    End Sub
    Private Sub DTPTgl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyDown
        If e.KeyCode = Keys.Enter Then
            DTPTgl2.Focus()
        End If
    End Sub

    Private Sub DTPTgl2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyDown
        If e.KeyCode = Keys.Enter Then
            BtnPreview.Focus()
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' An empty account text stops the preview before any connection is opened.
        If CboRekening.Text = "" Then
            MessageBox.Show("No. Rekening tidak boleh kosong")
            CboRekening.Focus()
            Exit Sub
        End If

        Dim conRET As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor

        Dim Mcrpt As RptFrmBukuBank
        Dim intsaldoawal, dectot, decdebet, deckredit As Decimal
        Dim ds As DSAR
        Dim strpes As String = ""
        conRET = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        ds = New DSAR
        Dim Strpath As String
        Dim myCommand As MySqlCommand

        Try
            conRET.Open()

            ' Dates are passed as yyyyMMdd strings to match the trdate comparisons in the queries.
            mySQL = "select distinct `trdate`,`bbq` from `msbbkfa` where `trdate` = @tgl1" & _
                    " and `branch`=@branch and `norek`=@norek order by `trdate`"

            myCommand = New MySqlCommand(mySQL, conRET)
            myCommand.Parameters.AddWithValue("@tgl1", DTPTgl1.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@norek", CboRekening.Text.Trim)
            Dim myDR As MySqlDataReader
            myDR = myCommand.ExecuteReader
            intsaldoawal = 0
            ' Only the first row counts; Exit Do leaves after reading bbq from it.
            Do While myDR.Read
                intsaldoawal = IIf(IsDBNull(myDR("Bbq")) = True, 0, myDR("Bbq"))
                Exit Do
            Loop
            myDR.Close()

            ' A missing row, a null bbq or a bbq of zero all lead to this fallback, which takes
            ' ebq from the latest msbbkfa row dated before the start date; if that also finds
            ' nothing, the starting value stays 0.
            If intsaldoawal = 0 Then

                mySQL = "select distinct `trdate`,`ebq` from `msbbkfa` where `trdate` < @tgl1" & _
                        " and `branch`=@branch and `norek`=@norek order by `trdate` desc limit 1"

                myCommand = New MySqlCommand(mySQL, conRET)
                myCommand.Parameters.AddWithValue("@tgl1", DTPTgl1.Value.ToString("yyyyMMdd"))
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@norek", CboRekening.Text.Trim)
                myDR = myCommand.ExecuteReader
                Do While myDR.Read
                    intsaldoawal = IIf(IsDBNull(myDR("ebq")) = True, 0, myDR("ebq"))
                    Exit Do
                Loop
                myDR.Close()
            End If

            ' The running total starts from the starting value, so rows are added to it in the
            ' query's trdate, nourut order.
            dectot = intsaldoawal

            ' Header and detail rows are joined on branch, trdate and norek, so only detail rows
            ' whose header matches all three are listed.
            strpes = "select a.`trdate`,b.`nourut`,b.`debet`,b.`credit`,b.`Remarks`,b.`note`,b.`tgl_pos`,b.`noref`  "
            strpes = strpes & "from trhbbkfa a,trdbbkfa b where a.`branch`=b.`branch` and a.`trdate`=b.`trdate` and a.`norek`=b.`norek` and a.`branch`=@branch" & _
                    " AND a.`norek`=@norek AND (a.`trdate` BETWEEN @tgl1" & _
                    " AND @tgl2) order by a.`trdate`,b.`nourut`"
            myCommand = New MySqlCommand(strpes, conRET)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@norek", CboRekening.Text)
            myCommand.Parameters.AddWithValue("@tgl1", DTPTgl1.Value.ToString("yyyMMdd"))
            myCommand.Parameters.AddWithValue("@tgl2", DTPTgl2.Value.ToString("yyyMMdd"))
            myDR = myCommand.ExecuteReader
            ds.Tables("DtBukuBank").Clear()
            Do While myDR.Read
                Dim dr As DataRow
                dr = ds.Tables("DtBukuBank").NewRow
                dr.Item(0) = myDR("trdate")
                dr.Item(1) = IIf(IsDBNull(myDR("nourut")) = True, 0, myDR("nourut"))
                dr.Item(2) = IIf(IsDBNull(myDR("remarks")) = True, "", myDR("remarks"))
                dr.Item(3) = IIf(IsDBNull(myDR("tgl_pos")) = True, "", myDR("tgl_pos"))
                dr.Item(4) = IIf(IsDBNull(myDR("noref")) = True, "", myDR("noref"))
                dr.Item(5) = IIf(IsDBNull(myDR("debet")) = True, 0, myDR("debet"))
                dr.Item(6) = IIf(IsDBNull(myDR("credit")) = True, 0, myDR("credit"))
                dr.Item(7) = IIf(IsDBNull(myDR("note")) = True, "", myDR("note"))
                ' Each row adds debet and subtracts credit from the previous total; starting at
                ' 1000, a row with debet 200 and credit 50 gives 1150, and a next row with credit
                ' 300 gives 850.
                dr.Item(8) = dectot + (dr.Item(5) - dr.Item(6))
                dectot = dr.Item(8)
                ds.Tables("DtBukuBank").Rows.Add(dr)

            Loop
            myDR.Close()

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        ' Any error in the queries is shown in a message box, and the report is still built from
        ' whatever rows were read before it.
        conRET.Close()

        Mcrpt = New RptFrmBukuBank
        ' Hours, minutes and seconds are zero-padded, so 09:05:07 is written as 090507.
        Strpath = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & _
                 Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & _
                 Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

        Mcrpt.SetDataSource(ds)
        Mcrpt.SetParameterValue("strprinted", Strpath)
        ' Cell 1 of the active row is the bank name column; with no active row the parameter is an
        ' empty string.
        Mcrpt.SetParameterValue("StrBank", If(CboRekening.ActiveRow Is Nothing, "", CboRekening.ActiveRow.Cells(1).Text))
        Mcrpt.SetParameterValue("StrRek", CboRekening.Text)
        Mcrpt.SetParameterValue("StrPeriod", DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy"))
        ' The report gets the starting value as a separate parameter, apart from the running
        ' totals already stored in each row.
        Mcrpt.SetParameterValue("DecSaldoAwal", intsaldoawal)
        Me.CRptV.Visible = True
        ' The previous report is taken before the new source is assigned and is disposed only
        ' afterwards, so the viewer never holds a disposed document while previews are repeated.
        Dim OldRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(Me.CRptV.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Me.CRptV.ReportSource = Mcrpt
        If OldRpt IsNot Nothing Then
            OldRpt.Dispose()
        End If

        If intfprint = 1 Then
            Me.CRptV.ShowPrintButton = True
        Else
            Me.CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
