' Drives a sales summary preview form: a collapsible filter panel, Enter-key focus hopping from
' the branch combo to both dates and on to the preview button, and the handlers that build and
' show the report. Preview first resolves the branch code. It then fills the DtSumJualN table of
' DSLapPenjualan1 with one row per item-setup row and lets P_InvNew run on it. After that it
' writes block sums into each matching "TTL " row and appends a grand total before binding a
' Crystal report shown in CRptV. strperiod, which these handlers do not declare, is set here and
' copied into every row. A second preview routine fills the dataset through P_invoice instead,
' chooses the layout by product name, and sets a long paper size when the printer offers one.
Partial Public Class FrmPJSumPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the filter panel between collapsed (height 30) and expanded (height 122). The
    ''' viewer's top padding moves to 44 or 130 so the report stays below the panel. Any height
    ''' other than 30 counts as expanded, so the panel collapses.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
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

    ''' <summary>
    ''' Only an Enter key release moves focus on, so each field takes its full value before the
    ''' next one gets focus.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        If e.KeyCode = Keys.Enter Then
            DTPTgl1.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Second hop of the Enter chain, from the start date to the end date.
    ''' </summary>
    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        If e.KeyCode = Keys.Enter Then
            DTPTgl2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Last hop of the Enter chain: the end date hands focus to the preview button.
    ''' </summary>
    Private Sub DTPTgl2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyUp
        If e.KeyCode = Keys.Enter Then
            BtnPreview.Focus()
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the branch and turns its name into a code, then fills DtSumJualN from the item
    ''' setup, totals it and binds it to the viewer. The wait cursor is restored both on the early
    ''' exit and at the normal end.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Me.Cursor = Cursors.WaitCursor
        ' The default branch code comes from the module. It stays in use when the combo is hidden
        ' or its text matches no row of DtBra.
        Dim strgbra As String = NorneMexMod.strgbra
        ' With the combo shown, an empty branch is rejected before any data work, and the cursor
        ' is reset because the sub leaves early.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If CboBra.Visible = True Then
            ' DtBra holds the name in column 0 and the code in column 1. Names are compared
            ' trimmed, and the first match wins.
            For Each drbra As DataRow In DtBra.Rows
                If CboBra.Text.Trim = drbra(0).ToString.Trim Then
                    strgbra = drbra(1)
                    Exit For
                End If
            Next
        End If
        ' PItemSet receives the resolved code before DtSetItem is read below.
        PItemSet(strgbra)

        Dim strnoinv As String = ""
        Dim strtgl1 As String = DTPTgl1.Value.ToString("yyyy-MM-dd")
        Dim strtgl2 As String = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' The caption shows both pickers as day-month-year joined by "   s/d   ". The text of
        ' CboBra1 is appended only when RbtnJenis2 is checked and that combo is not empty.
        strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTgl2.Value.ToString("dd-MM-yyyy")
        If RbtnJenis2.Checked Then
            If CboBra1.Text <> "" Then
                strperiod = strperiod & " " & CboBra1.Text
            End If
        End If
        ' Rows from an earlier preview are cleared so repeated clicks do not stack.
        DSLapPenjualan1.Tables("DtSumJualN").Rows.Clear()


        ' urut numbers the entries under the current heading and drops back to 0 at each row with
        ' an empty column 1.
        Dim urut As Short
        urut = 0
        For Each dritem As DataRow In DtSetItem.Rows
            Dim dradd As DataRow
            dradd = DSLapPenjualan1.Tables("DtSumJualN").NewRow
            dradd(0) = strcompany
            dradd(1) = strperiod
            dradd(2) = CboBra.Text
            ' Column 5 keeps the setup key for every row, and the "TTL " matching below relies on
            ' it.
            dradd(5) = dritem(0)
            ' There are three row kinds. No column 1 and no column 2 makes a heading shown with
            ' its key and flagged 1 in column 6. No column 1 but a column 2 makes an unnumbered
            ' label. Anything else is a numbered entry. Example: heading, entry, entry prints "
            ' 1. name" and "  2. name", and the next row with an empty column 1 restarts the
            ' count.
            If dritem(1) = "" Then
                urut = 0
                If dritem(2) = "" Then
                    dradd(6) = 1
                    dradd(3) = ""
                    dradd(4) = dritem(0)
                Else
                    dradd(6) = 0
                    dradd(3) = ""
                    dradd(4) = dritem(2)
                End If
            Else
                urut = urut + 1
                dradd(6) = 0
                dradd(3) = dritem(1)
                dradd(4) = "  " & urut & ". " & dritem(2)
            End If

            DSLapPenjualan1.Tables("DtSumJualN").Rows.Add(dradd)
        Next
        ' P_InvNew runs on the finished layout. The pass below adds up columns 9 to 18 of every
        ' non-total row, so those columns need numeric values by then.
        P_InvNew(strgbra)
        ' Running sums per block (the 0 set for columns 9 to 13, the 2 set for 14 to 18) and grand
        ' sums over every matched block.
        Dim jualruang0, jualruanga0, jualruangd0, jualruangp0, jualruangk0 As Decimal
        Dim jualruang2, jualruanga2, jualruangd2, jualruangp2, jualruangk2 As Decimal
        Dim glbruang0, glbruanga0, glbruangd0, glbruangp0, glbruangk0 As Decimal
        Dim glbruang2, glbruanga2, glbruangd2, glbruangp2, glbruangk2 As Decimal
        For Each dritem As DataRow In DSLapPenjualan1.Tables("DtSumJualN").Rows
            ' A row whose column 4 starts with "TTL " closes a block. It receives the block's sums
            ' only if the text after "TTL " equals its own column 5 key. Either way the sums
            ' restart, so an unmatched total row drops its block from the grand total. Example:
            ' rows holding 100 and 50 in column 9, followed by "TTL X" keyed X, give that row 150
            ' and add 150 to the grand total.
            If Strings.Left(dritem(4), 4) = "TTL " Then
                If dritem(5).ToString.Trim = Strings.Right(dritem(4), dritem(4).ToString.Length - 4).Trim Then
                    dritem(9) = jualruang0
                    dritem(10) = jualruanga0
                    dritem(11) = jualruangp0
                    dritem(12) = jualruangk0
                    dritem(13) = jualruangd0

                    glbruang0 = glbruang0 + jualruang0
                    glbruanga0 = glbruanga0 + jualruanga0
                    glbruangp0 = glbruangp0 + jualruangp0
                    glbruangk0 = glbruangk0 + jualruangk0
                    glbruangd0 = glbruangd0 + jualruangd0

                    dritem(14) = jualruang2
                    dritem(15) = jualruanga2
                    dritem(16) = jualruangp2
                    dritem(17) = jualruangk2
                    dritem(18) = jualruangd2

                    glbruang2 = glbruang2 + jualruang2
                    glbruanga2 = glbruanga2 + jualruanga2
                    glbruangp2 = glbruangp2 + jualruangp2
                    glbruangk2 = glbruangk2 + jualruangk2
                    glbruangd2 = glbruangd2 + jualruangd2
                End If
                jualruang0 = 0
                jualruanga0 = 0
                jualruangp0 = 0
                jualruangk0 = 0
                jualruangd0 = 0

                jualruang2 = 0
                jualruanga2 = 0
                jualruangp2 = 0
                jualruangk2 = 0
                jualruangd2 = 0
            Else
                ' Headings, labels and numbered entries all feed the running sums. Numbered
                ' entries begin with two spaces, so they can never be taken for a total row.
                jualruang0 = jualruang0 + dritem(9)
                jualruanga0 = jualruanga0 + dritem(10)

                jualruangp0 = jualruangp0 + dritem(11)
                jualruangk0 = jualruangk0 + dritem(12)
                jualruangd0 = jualruangd0 + dritem(13)

                jualruang2 = jualruang2 + dritem(14)
                jualruanga2 = jualruanga2 + dritem(15)

                jualruangp2 = jualruangp2 + dritem(16)
                jualruangk2 = jualruangk2 + dritem(17)
                jualruangd2 = jualruangd2 + dritem(18)
            End If
        Next

        ' The spacer and grand total rows are added only when the layout produced rows, so an
        ' empty setup yields an empty report.
        If DSLapPenjualan1.Tables("DtSumJualN").Rows.Count > 0 Then
            Dim draddG As DataRow
            draddG = DSLapPenjualan1.Tables("DtSumJualN").NewRow
            draddG(0) = strcompany
            draddG(1) = strperiod
            draddG(2) = CboBra.Text
            ' The spacer row is keyed 1 and has single-space text, giving a blank line before the
            ' grand total.
            draddG(5) = 1
            draddG(3) = " "
            draddG(4) = " "
            DSLapPenjualan1.Tables("DtSumJualN").Rows.Add(draddG)

            Dim draddGT As DataRow
            draddGT = DSLapPenjualan1.Tables("DtSumJualN").NewRow
            draddGT(0) = strcompany
            draddGT(1) = strperiod
            draddGT(2) = CboBra.Text
            draddGT(4) = "* * *    G R A N D  T O T A L   * * * "
            draddGT(9) = glbruang0
            draddGT(10) = glbruanga0
            draddGT(11) = glbruangp0
            draddGT(12) = glbruangk0
            draddGT(13) = glbruangd0

            draddGT(14) = glbruang2
            draddGT(15) = glbruanga2
            draddGT(16) = glbruangp2
            draddGT(17) = glbruangk2
            draddGT(18) = glbruangd2

            ' The spacer row is already in the table, so this assignment still sets its column 6.
            draddG(6) = 0

            DSLapPenjualan1.Tables("DtSumJualN").Rows.Add(draddGT)
        End If


        Dim strprinted As String
        ' The stamp reads like "Printed by: ABC\YYYYMMDD\HHMMSS". Each part is padded by taking
        ' the right two characters of "00" plus the number, so 7 becomes "07".
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

        ' RPTPjSumarN1 is used only when both RbtnJenis1 and ChkServer are checked; every other
        ' combination uses RPTPjSumarN.
        If RbtnJenis1.Checked And ChkServer.Checked Then
            Dim R_List As New RPTPjSumarN1
            R_List.SetDataSource(DSLapPenjualan1)
            R_List.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            ' The previous report source is disposed before it is replaced, so repeated previews
            ' do not keep old report documents alive.
            If CRptV.ReportSource IsNot R_List AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = R_List
        Else
            Dim R_List As New RPTPjSumarN
            R_List.SetDataSource(DSLapPenjualan1)
            R_List.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot R_List AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = R_List
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' This routine has no Handles clause. It fills the dataset through P_invoice and picks the
    ''' report class by product name: "indosat" with or without ChkBSev, or "axis". Any other name
    ''' leaves the viewer's current report in place. The print and export buttons follow intPrint.
    ''' </summary>
    Private Sub BACKU_BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Dim strgbra As String = NorneMexMod.strgbra
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Exit Sub
        End If

        If CboBra.Visible = True Then
            For Each drbra As DataRow In DtBra.Rows
                If CboBra.Text.Trim = drbra(0).ToString.Trim Then
                    strgbra = drbra(1)
                    Exit For
                End If
            Next
        End If
        Dim strnoinv As String = ""
        Dim strtgl1 As String = DTPTgl1.Value.ToString("yyyy-MM-dd")
        Dim strtgl2 As String = DTPTgl2.Value.ToString("yyyy-MM-dd")
        strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTgl2.Value.ToString("dd-MM-yyyy")
        If RbtnJenis2.Checked Then
            If CboBra1.Text <> "" Then
                strperiod = strperiod & " " & CboBra1.Text
            End If
        End If

        ' Any failure in P_invoice is shown as a message, and the report is still built from
        ' whatever the dataset holds.
        Try
            P_invoice(strgbra)

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The product name is compared trimmed and lower-cased, so "Indosat " also matches.
        If StrProgramProduk.Trim.ToLower = "indosat" Then

            Dim strprinted As String
            strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            If ChkBSev.Checked Then
                Dim R_List As New RPTPjSumary
                R_List.SetDataSource(DSLapPenjualan1)
                R_List.SetParameterValue("strprinted", strprinted)
                CRptV.Visible = True
                If CRptV.ReportSource IsNot R_List AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                CRptV.ReportSource = R_List

                ' A throwaway print document reads paper sizes from the XPS writer when it is
                ' installed, and otherwise from the default printer.
                Dim rdoc As New System.Drawing.Printing.PrintDocument
                If Printing.PrinterSettings.InstalledPrinters.Cast(Of String).Contains("Microsoft XPS Document Writer") Then rdoc.PrinterSettings.PrinterName = "Microsoft XPS Document Writer"
                Dim x As Integer
                ' When the printer settings are invalid, the upper bound becomes -1 and the loop
                ' runs zero times, so the report's paper size is left as it was.
                For x = 0 To If(rdoc.PrinterSettings.IsValid, rdoc.PrinterSettings.PaperSizes.Count, 0) - 1
                    If rdoc.PrinterSettings.PaperSizes.Item(x).PaperName = "14x120in" Then
                        ' The paper's numeric id is read from its non-public "kind" field by
                        ' reflection and cast to the Crystal paper size type, so a custom size
                        ' such as "14x120in" passes through as its raw number.
                        Dim r As Integer = CInt(rdoc.PrinterSettings.PaperSizes.Item(x).GetType().GetField("kind", (System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)).GetValue(rdoc.PrinterSettings.PaperSizes.Item(x)))
                        R_List.PrintOptions.PaperSize = CType(r, CrystalDecisions.Shared.PaperSize)
                        Exit For
                    End If
                Next


            Else
                Dim R_List As New RPTPjSumary1
                R_List.SetDataSource(DSLapPenjualan1)
                R_List.SetParameterValue("strprinted", strprinted)
                CRptV.Visible = True
                If CRptV.ReportSource IsNot R_List AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
                CRptV.ReportSource = R_List
                Dim rdoc As New System.Drawing.Printing.PrintDocument
                If Printing.PrinterSettings.InstalledPrinters.Cast(Of String).Contains("Microsoft XPS Document Writer") Then rdoc.PrinterSettings.PrinterName = "Microsoft XPS Document Writer"
                Dim x As Integer
                For x = 0 To If(rdoc.PrinterSettings.IsValid, rdoc.PrinterSettings.PaperSizes.Count, 0) - 1
                    If rdoc.PrinterSettings.PaperSizes.Item(x).PaperName = "14x120in" Then
                        Dim r As Integer = CInt(rdoc.PrinterSettings.PaperSizes.Item(x).GetType().GetField("kind", (System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)).GetValue(rdoc.PrinterSettings.PaperSizes.Item(x)))
                        R_List.PrintOptions.PaperSize = CType(r, CrystalDecisions.Shared.PaperSize)
                        Exit For
                    End If
                Next


            End If
        ElseIf StrProgramProduk.Trim.ToLower = "axis" Then
            ' For this layout the paper size is set before the data source; the remaining steps
            ' match the indosat branches.
            Dim R_List As New RPTPjSumary_axis
            Dim rdoc As New System.Drawing.Printing.PrintDocument
            If Printing.PrinterSettings.InstalledPrinters.Cast(Of String).Contains("Microsoft XPS Document Writer") Then rdoc.PrinterSettings.PrinterName = "Microsoft XPS Document Writer"
            Dim x As Integer
            For x = 0 To If(rdoc.PrinterSettings.IsValid, rdoc.PrinterSettings.PaperSizes.Count, 0) - 1
                If rdoc.PrinterSettings.PaperSizes.Item(x).PaperName = "14x120in" Then
                    Dim r As Integer = CInt(rdoc.PrinterSettings.PaperSizes.Item(x).GetType().GetField("kind", (System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)).GetValue(rdoc.PrinterSettings.PaperSizes.Item(x)))
                    R_List.PrintOptions.PaperSize = CType(r, CrystalDecisions.Shared.PaperSize)
                    Exit For
                End If
            Next
            Dim strprinted As String
            strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            R_List.SetDataSource(DSLapPenjualan1)
            R_List.SetParameterValue("strprinted", strprinted)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot R_List AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = R_List
        End If

        ' intPrint equal to 1 shows both the print and export buttons; any other value hides both.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If

        Me.Cursor = Cursors.Default
    End Sub

End Class
