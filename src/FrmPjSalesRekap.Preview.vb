' Builds a sales recap preview in the report viewer when the preview button is clicked. It first
' resolves the branch code and rejects an empty branch or an unmatched salesperson, marking the
' control with the error provider and returning. It then calls P_invoice with that branch and
' binds DSLapPenjualan1 to one of four report classes, picked by the layout radio button and the
' product setting. The wait cursor set at the start is reset on each early exit and at the end of
' each layout branch.
Imports MySql.Data.MySqlClient

Partial Public Class FrmPjSalesRekap
    Inherits System.Windows.Forms.Form

    Private Sub BtnPreview_Click(sender As System.Object, e As System.EventArgs) Handles BtnPreview.Click
        Dim Conn As New MySqlConnection
        Dim StrTglAwal, StrTglAkhir As String
        Dim StrBra, StrQFilter As String
        Dim Rptku As RPTPjRekapJualTerima
        Dim Rptku_Axis As RPTPjRekapJualTerima_Axis
        Dim Rptku1 As RPTPjRekapJualTerima1
        Dim Rptku1_Axis As RPTPjRekapJualTerima1Axis
        Dim StrPrint As String
        Dim StrPrint_Axis As String
        Dim StrPrint1 As String
        Dim StrPrint1_Axis As String
        Dim StrProduk As String

        Me.Cursor = Cursors.WaitCursor

        ' The global branch code is the default and is replaced only when the branch combo is
        ' shown, so users without the combo always get strgbra.
        StrBra = strgbra

        ' Text alone is checked first, so a blank combo fails here before ActiveRow is looked at.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If CboBra.Visible = True Then
            ' Typed text that matches no row leaves ActiveRow empty, and reading Cells(1) below
            ' would then fail, so this case is rejected too.
            If CboBra.ActiveRow Is Nothing Then
                ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
                CboBra.Focus()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' The second cell of the picked row holds the branch code passed on to P_invoice.
            StrBra = CboBra.ActiveRow.Cells(1).Text
        End If
        ' A salesperson typed but not picked from the list has no code to filter by.
        If CboSales.Text.Trim <> "" And CboSales.ActiveRow Is Nothing Then
            ErrProv.SetError(CboSales, "Kode Sales tidak ketemu, tolong cek lagi")
            CboSales.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        StrQFilter = ""
        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' Both dates are formatted as year-month-day text, so 5 March gives a month part of 03 and
        ' a day part of 05.
        StrTglAwal = DTPTgl1.Value.ToString("yyyy-MM-dd")
        StrTglAkhir = DTPTgl2.Value.ToString("yyyy-MM-dd")

        ' The first layout option uses the RPTPjRekapJualTerima report classes, and the second
        ' option below uses the RPTPjRekapJualTerima1 classes.
        If RbtnL1.Checked = True Then
            P_invoice(StrBra)
            StrProduk = StrProgramProduk.Trim.ToLower
            ' The product name is trimmed and lowered before matching, so " Axis " picks the axis
            ' report; any other value binds nothing and the viewer keeps the report it already
            ' held.
            Select Case StrProduk
                Case "indosat"

                    Rptku = New RPTPjRekapJualTerima
                    ' Each time part is padded by prefixing "00" and keeping the last two
                    ' characters, so 9:07:05 gives "090705" after the user name and the date part.
                    StrPrint = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
                    Rptku.SetDataSource(DSLapPenjualan1)
                    Rptku.SetParameterValue("strprinted", StrPrint)
                    CRptV.Visible = True
                    ' The report currently in the viewer is disposed before the new one replaces
                    ' it, unless it is the same object.
                    If CRptV.ReportSource IsNot Rptku AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                    CRptV.ReportSource = Rptku

                Case "axis"
                    Rptku_Axis = New RPTPjRekapJualTerima_Axis
                    StrPrint_Axis = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
                    Rptku_Axis.SetDataSource(DSLapPenjualan1)
                    Rptku_Axis.SetParameterValue("strprinted", StrPrint_Axis)
                    CRptV.Visible = True
                    If CRptV.ReportSource IsNot Rptku_Axis AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                    CRptV.ReportSource = Rptku_Axis
            End Select

            ' Only an intPrint value of 1 shows the print and export buttons; any other value
            ' hides both.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If

            Me.Cursor = Cursors.Default
        End If
        ' This layout repeats the steps of the first one with the RPTPjRekapJualTerima1 report
        ' classes.
        If RbtnL2.Checked = True Then
            P_invoice(StrBra)
            StrProduk = StrProgramProduk.Trim.ToLower
            Select Case StrProduk
                Case "indosat"

                    Rptku1 = New RPTPjRekapJualTerima1
                    StrPrint1 = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
                    Rptku1.SetDataSource(DSLapPenjualan1)
                    Rptku1.SetParameterValue("strprinted", StrPrint1)
                    CRptV.Visible = True
                    If CRptV.ReportSource IsNot Rptku1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                    CRptV.ReportSource = Rptku1

                Case "axis"
                    Rptku1_Axis = New RPTPjRekapJualTerima1Axis
                    StrPrint1_Axis = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
                    Rptku1_Axis.SetDataSource(DSLapPenjualan1)
                    Rptku1_Axis.SetParameterValue("strprinted", StrPrint1_Axis)
                    CRptV.Visible = True
                    If CRptV.ReportSource IsNot Rptku1_Axis AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                    CRptV.ReportSource = Rptku1_Axis

            End Select

            ' In this layout the cursor is reset before the button settings, while the first
            ' layout resets it after them.
            Me.Cursor = Cursors.Default

            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If
    End Sub

End Class
