' Builds a Crystal Reports preview of a sales evaluation for one branch and a date range, using
' one of several report layouts picked by radio buttons. The click handler resolves the branch
' code from the combo box and DtBra, calls the loader for the chosen layout with that code, binds
' the new report to DSLapPenjualan1 or DSLapPenj1, fills its parameters and hands it to the viewer
' CRptV. For two layouts the rows are first narrowed to those meeting the number typed in
' TBoxJlhN. One layout also computes per-customer counts and totals in place before binding.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class FrmPJEvaluasiPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The blocks for RBtn1, RBtn2 and RBtn3 are separate If statements, each building its own
    ''' report. The wait cursor set here is reset at the end and on each early exit.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Me.Cursor = Cursors.WaitCursor
        Dim strdtf1 As String
        Dim strdtt1 As String
        Dim strbra As String
        Dim strsbrg As String
        ' strgbra is the default branch code, used as-is when the branch combo is hidden.
        strbra = strgbra
        ' A visible but empty combo stops the preview before any data is loaded, with an error
        ' mark on the combo.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Column 0 of DtBra holds the text shown in the combo and column 1 the code passed to the
        ' loaders. If no row matches, strbra keeps the strgbra value.
        If CboBra.Visible = True Then
            For Each DR As DataRow In DtBra.Rows
                If CboBra.Text.Trim = DR(0).ToString.Trim Then
                    strbra = DR(1)
                    Exit For
                End If
            Next
        End If
        strsbrg = ""
        strdtf1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        strdtt1 = DTPTgl2.Value.ToString("yyyy-MM-dd")

        ' strperiod is a field, so it is set on every click even when no layout block runs.
        strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTgl2.Value.ToString("dd-MM-yyyy")
        If RBtn1.Checked = True Then
            Try
                ' A failing loader only shows a message. The report below is still built and shown
                ' from whatever DSLapPenjualan1 holds at that point.
                P_invoice(strbra)
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
            End Try
            Dim RptPjEvaluasiPrint1 As New RptPjEvaluasiPrint
            Dim myPrintDocument As New System.Drawing.Printing.PrintDocument()
            ' The printer name is set first, when that printer is installed, so that PaperSizes
            ' below lists the sizes of this printer; with no valid printer no size is looked up.
            If Printing.PrinterSettings.InstalledPrinters.Cast(Of String).Contains("Microsoft XPS Document Writer") Then myPrintDocument.PrinterSettings.PrinterName = "Microsoft XPS Document Writer"
            Dim iSize As Integer
            Dim iPaper As Integer
            Dim strprinted As String
            ' When the printer settings are not valid the upper bound becomes 0 - 1, so the loop
            ' runs zero times and PaperSizes is never read.
            For iSize = 0 To If(myPrintDocument.PrinterSettings.IsValid, myPrintDocument.PrinterSettings.PaperSizes.Count, 0) - 1
                If myPrintDocument.PrinterSettings.PaperSizes(iSize).PaperName = "14x120in" Then
                    ' This reads the non-public "kind" field of the matching PaperSize as an
                    ' integer and casts it to the Crystal PaperSize enum. If no paper named
                    ' "14x120in" exists, PrintOptions keeps the report's own paper size.
                    iPaper = CInt(myPrintDocument.PrinterSettings.PaperSizes(iSize) _
                        .GetType().GetField("kind", Reflection.BindingFlags.Instance Or _
                        Reflection.BindingFlags.NonPublic).GetValue(myPrintDocument. _
                        PrinterSettings.PaperSizes(iSize)))
                    RptPjEvaluasiPrint1.PrintOptions.PaperSize = CType(iPaper, CrystalDecisions.Shared.PaperSize)
                    Exit For
                End If
            Next

            ' The stamp has the form "Printed by: USER\yyyyMMdd\HHmmss". Each part is padded by
            ' Right("00" & n, 2), so month 3 becomes "003" and then "03". The hour comes from
            ' TimeOfDay and so runs 0 to 23.
            strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Microsoft.VisualBasic.DateAndTime.Now.Year & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.TimeOfDay.Seconds, 2)
            RptPjEvaluasiPrint1.SetDataSource(DSLapPenjualan1)
            RptPjEvaluasiPrint1.SetParameterValue("strprinted", strprinted)
            RptPjEvaluasiPrint1.SetParameterValue("strjdl1", "Cabang  : " & Me.CboBra.Text)
            RptPjEvaluasiPrint1.SetParameterValue("strjdl2", DTPTgl1.Value.ToString("dd-MMM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MMM-yyyy"))
            ' The decimal parameters come from the form's DecDs1 … DecHdr1 fields as they stand at
            ' this moment.
            RptPjEvaluasiPrint1.SetParameterValue("decds", DecDs1)
            RptPjEvaluasiPrint1.SetParameterValue("decns", DecNs1)
            RptPjEvaluasiPrint1.SetParameterValue("decdm", DecDm1)
            RptPjEvaluasiPrint1.SetParameterValue("decnm", DecNm1)
            RptPjEvaluasiPrint1.SetParameterValue("decvf", DecVf1)
            RptPjEvaluasiPrint1.SetParameterValue("decnv", DecNv1)
            RptPjEvaluasiPrint1.SetParameterValue("decsp", DecSp1)
            RptPjEvaluasiPrint1.SetParameterValue("decnsp", DecNsp1)
            RptPjEvaluasiPrint1.SetParameterValue("dechdr", DecHdr1)

            CRptV.Visible = True
            ' The previous report is disposed before being replaced, so repeated previews do not
            ' keep old report documents alive. The IsNot check keeps the new report from being
            ' disposed.
            If CRptV.ReportSource IsNot RptPjEvaluasiPrint1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptPjEvaluasiPrint1
            ' Printing and exporting are offered only when intPrint is 1. Any other value hides
            ' both buttons.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If

        End If

        If RBtn2.Checked = True Then
            If RBtnT1.Checked = True Then
                Dim RptPjEvaluasiPrint1 As New RptPjEvaluasiPrint1
                ' DSX is a new empty instance of the same dataset type. It receives only the rows
                ' that pass the TBoxJlhN threshold.
                Dim DSX As New DSLapPenjualan
                Try
                    P_invoice1(strbra)
                    ' The report is bound to the full data first. If the threshold is not numeric,
                    ' is not positive, or the table is empty, the full data is what gets shown.
                    RptPjEvaluasiPrint1.SetDataSource(DSLapPenjualan1)
                    Dim intJlh As Integer
                    Dim drw As DataRow
                    ' And evaluates both sides, so the DtRSAktif table must exist even when the
                    ' text is not numeric. Text such as "1.5" passes IsNumeric, but Integer.Parse
                    ' then throws into the Catch below.
                    If IsNumeric(TBoxJlhN.Text.Trim) And DSLapPenjualan1.Tables("DtRSAktif").Rows.Count > 0 Then
                        intJlh = Integer.Parse(TBoxJlhN.Text)
                        If intJlh > 0 Then
                            ' Rows are taken in "nota desc" order, and the loop stops at the first
                            ' row whose column 5 is below the threshold. With a threshold of 3 and
                            ' column-5 values 7, 4, 2, 5, only the first two rows are copied.
                            For Each DR2 In DSLapPenjualan1.Tables("DtRSAktif").Select("", "nota desc")
                                If DR2(5) < intJlh Then
                                    Exit For
                                End If
                                drw = DSX.Tables("DtRSAktif").NewRow()
                                drw(0) = DR2(0)
                                drw(1) = DR2(1)
                                drw(2) = DR2(2)
                                drw(3) = DR2(3)
                                drw(4) = DR2(4)
                                drw(5) = DR2(5)
                                DSX.Tables("DtRSAktif").Rows.Add(drw)
                            Next
                            ' Rebinding here replaces the full data even when no row was copied,
                            ' which leaves the report empty.
                            RptPjEvaluasiPrint1.SetDataSource(DSX)
                        End If
                    End If
                    'daftar lebih dari x
                Catch ex As Exception
                    ' An error here still leads to the preview below, using whichever data source
                    ' was bound last.
                    MessageBox.Show("Error Code " & ex.Message)
                End Try

                Dim strprinted1 As String
                strprinted1 = "Printed by: " & strusr.ToUpper.Trim & "\" & Microsoft.VisualBasic.DateAndTime.Now.Year & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.TimeOfDay.Seconds, 2)

                RptPjEvaluasiPrint1.SetParameterValue("strprinted", strprinted1)

                RptPjEvaluasiPrint1.SetParameterValue("strperiod", DTPTgl1.Value.ToString("dd-MMM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MMM-yyyy"))
                CRptV.Visible = True
                If CRptV.ReportSource IsNot RptPjEvaluasiPrint1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                CRptV.ReportSource = RptPjEvaluasiPrint1
                If intPrint = 1 Then
                    CRptV.ShowPrintButton = True
                    CRptV.ShowExportButton = True
                Else
                    CRptV.ShowExportButton = False
                    CRptV.ShowPrintButton = False
                End If
            End If
            If RBtnT2.Checked = True Then
                Dim RptPjEvaluasiPrint1 As New RptPjEvaluasiPrint2
                Dim DSX As New DSLapPenjualan
                Try
                    Dim drw As DataRow
                    P_invoice2(strbra)
                    ' Rows are grouped by column 0, cdcust. Each group's row count is written into
                    ' column 5 and the sum of its column 7 into column 4 of every row in the
                    ' group. For example, rows A, A, B with column 7 values 10, 20, 5 give both A
                    ' rows 30 and 2, and the B row 5 and 1.
                    If DSLapPenj1.Tables("DtRSAktif").Rows.Count > 0 Then
                        Dim rowcount As Integer
                        Dim totalx As Long
                        Dim keyx As String
                        rowcount = 0
                        totalx = 0
                        keyx = ""
                        For Each DR1 In DSLapPenj1.Tables("DtRSAktif").Select("", "cdcust")
                            ' An empty keyx means no group has started yet, so the row only adds
                            ' to the running count and total.
                            If keyx.Trim <> "" Then
                                ' On a change of customer code, the finished group's totals are
                                ' written back to all of its rows before counting restarts.
                                If keyx.Trim <> DR1(0).trim Then
                                    For Each DR2 In DSLapPenj1.Tables("DtRSAktif").Select("cdcust='" & keyx.Trim & "'", "cdcust")
                                        DR2(5) = rowcount
                                        DR2(4) = totalx
                                    Next
                                    keyx = DR1(0)
                                    rowcount = 1
                                    ' The new group starts with the current row already counted,
                                    ' hence 1 and its own column-7 value.
                                    totalx = DR1(7)
                                Else
                                    rowcount = rowcount + 1
                                    totalx = totalx + DR1(7)
                                    keyx = DR1(0)
                                End If
                            Else
                                rowcount = rowcount + 1
                                totalx = totalx + DR1(7)
                                keyx = DR1(0)
                            End If
                        Next
                        ' The last group is never followed by a change of key, so its totals are
                        ' written here after the loop.
                        If rowcount > 0 Then
                            For Each DR2 In DSLapPenj1.Tables("DtRSAktif").Select("cdcust='" & keyx.Trim & "'", "cdcust")
                                DR2(4) = totalx
                                DR2(5) = rowcount
                            Next
                        End If
                    End If

                    ' The per-customer figures above are in place before binding. The threshold
                    ' below therefore compares column 5, each customer's row count, against
                    ' TBoxJlhN.
                    RptPjEvaluasiPrint1.SetDataSource(DSLapPenj1)
                    Dim intJlh As Integer
                    If IsNumeric(TBoxJlhN.Text.Trim) And DSLapPenj1.Tables("DtRSAktif").Rows.Count > 0 Then
                        intJlh = Integer.Parse(TBoxJlhN.Text)
                        If intJlh > 0 Then
                            ' The same early-exit rule as the other layout applies, but all eight
                            ' columns are copied here, including the totals in columns 4 and 5.
                            For Each DR2 In DSLapPenj1.Tables("DtRSAktif").Select("", "nota desc")
                                If DR2(5) < intJlh Then
                                    Exit For
                                End If
                                drw = DSX.Tables("DtRSAktif").NewRow()
                                drw(0) = DR2(0)
                                drw(1) = DR2(1)
                                drw(2) = DR2(2)
                                drw(3) = DR2(3)
                                drw(4) = DR2(4)
                                drw(5) = DR2(5)
                                drw(6) = DR2(6)
                                drw(7) = DR2(7)
                                DSX.Tables("DtRSAktif").Rows.Add(drw)
                            Next
                            RptPjEvaluasiPrint1.SetDataSource(DSX)
                        End If
                    End If
                    'daftar lebih dari x
                Catch ex As Exception
                    ' Unlike the other layout, an error here shows no report: the cursor is reset
                    ' and the handler returns.
                    MessageBox.Show("Error Code " & ex.Message)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End Try
                Dim strprinted1 As String
                strprinted1 = "Printed by: " & strusr.ToUpper.Trim & "\" & Microsoft.VisualBasic.DateAndTime.Now.Year & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.TimeOfDay.Seconds, 2)

                RptPjEvaluasiPrint1.SetParameterValue("strprinted", strprinted1)

                RptPjEvaluasiPrint1.SetParameterValue("strperiod", DTPTgl1.Value.ToString("dd-MMM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MMM-yyyy"))
                CRptV.Visible = True
                If CRptV.ReportSource IsNot RptPjEvaluasiPrint1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                CRptV.ReportSource = RptPjEvaluasiPrint1
                If intPrint = 1 Then
                    CRptV.ShowPrintButton = True
                    CRptV.ShowExportButton = True
                Else
                    CRptV.ShowExportButton = False
                    CRptV.ShowPrintButton = False
                End If
            End If
        End If

        If RBtn3.Checked = True Then
            Try
                ' As in the first layout, a loader error only shows a message, and the report is
                ' still bound to DSLapPenj1.
                P_invoice3(strbra)
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
            End Try
            Dim RptPjEvaluasiPrint1 As New RptPjEvaluasiPrint3
            Dim strprinted1 As String
            strprinted1 = "Printed by: " & strusr.ToUpper.Trim & "\" & Microsoft.VisualBasic.DateAndTime.Now.Year & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Microsoft.VisualBasic.DateAndTime.Now.TimeOfDay.Seconds, 2)
            RptPjEvaluasiPrint1.SetDataSource(DSLapPenj1)
            RptPjEvaluasiPrint1.SetParameterValue("strprinted", strprinted1)
            RptPjEvaluasiPrint1.SetParameterValue("strcabang", Me.CboBra.Text.Trim)
            RptPjEvaluasiPrint1.SetParameterValue("strperiode", DTPTgl1.Value.ToString("dd-MMM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MMM-yyyy"))
            ' The title depends on RBtnF1 or RBtnF2. If neither is checked, strjudul is left unset
            ' on the report.
            If RBtnF1.Checked = True Then
                RptPjEvaluasiPrint1.SetParameterValue("strjudul", "Pelanggan Non Aktif (Penjualan Fisik)")
            End If
            If RBtnF2.Checked = True Then
                RptPjEvaluasiPrint1.SetParameterValue("strjudul", "Pelanggan Non Aktif (Penjualan Elektrik)")
            End If
            CRptV.Visible = True
            If CRptV.ReportSource IsNot RptPjEvaluasiPrint1 AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = RptPjEvaluasiPrint1
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If
        ' The cursor is reset here for every path that reaches the end, including when no layout
        ' radio button is checked.
        Me.Cursor = Cursors.Default
    End Sub

End Class
