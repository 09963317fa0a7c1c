' Two print paths copy data from GridPph1 into a new DSPayroll DataSet and send a Crystal Reports
' report to the printer on legal paper, and a tab handler reloads grid data. Pprint copies only
' the grid's active row into table dtpph21. BtnFormI_Click walks every grid row and packs those
' with a positive column 13 into dtpphi rows, twenty entries per row, with totals written into
' each row. GridPph1 is reloaded by Ppph1 when tab "3" is clicked, so the grid holds whatever that
' call last produced when either print runs.
Imports MySql.Data.MySqlClient

Partial Public Class FrmHitungPajak
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tab "1" calls Ppph with the period text. Tab "3" shows column 14 and BtnFormI only when
    ''' intspecial is 1, then calls Ppph1 with the picker's year. Any other key does nothing.
    ''' </summary>
    Private Sub TabCtr3_Click(sender As System.Object, e As System.EventArgs) Handles TabCtr3.Click

        If TabCtr3.ActiveTab.Key = "1" Then
            Call Ppph(CboPeriod.Text)
        End If
        If TabCtr3.ActiveTab.Key = "3" Then
            If intspecial = 1 Then
                GridPph1.DisplayLayout.Bands(0).Columns(14).Hidden = False
                BtnFormI.Visible = True
            Else
                GridPph1.DisplayLayout.Bands(0).Columns(14).Hidden = True
                BtnFormI.Visible = False
            End If
            Call Ppph1(DtpPeriod.Value.Year)
        End If
    End Sub

    Sub Pprint()
        Dim ds As New DSPayroll
        Dim con As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            con.Open()
            Dim newDrrowPeriode As DataRow
            newDrrowPeriode = ds.Tables("dtpph21").NewRow
            newDrrowPeriode(0) = strgbra
            newDrrowPeriode(1) = DtpPeriod.Value.Year
            ' This needs a selected grid row. Without one, the error is shown and nothing is
            ' printed.
            newDrrowPeriode(2) = GridPph1.ActiveRow.Cells(10).Text.Trim
            ' The dashes and dots are stripped, so "12.345.678-9" is stored as "123456789".
            newDrrowPeriode(3) = GridPph1.ActiveRow.Cells(11).Text.Replace("-", "").Replace(".", "")
            newDrrowPeriode(4) = GridPph1.ActiveRow.Cells(1).Text.Replace("-", "")
            newDrrowPeriode(5) = GridPph1.ActiveRow.Cells(2).Text.Trim
            newDrrowPeriode(6) = GridPph1.ActiveRow.Cells(3).Value
            newDrrowPeriode(7) = GridPph1.ActiveRow.Cells(4).Value
            newDrrowPeriode(8) = GridPph1.ActiveRow.Cells(5).Value
            newDrrowPeriode(9) = GridPph1.ActiveRow.Cells(6).Value
            newDrrowPeriode(10) = GridPph1.ActiveRow.Cells(12).Value
            newDrrowPeriode(11) = GridPph1.ActiveRow.Cells(9).Value
            newDrrowPeriode(12) = GridPph1.ActiveRow.Cells(7).Value
            newDrrowPeriode(13) = GridPph1.ActiveRow.Cells(8).Value
            ' This is computed from columns 12 and 13 of the same DataRow, so those two must be
            ' assigned before this line.
            newDrrowPeriode(14) = newDrrowPeriode(12) + newDrrowPeriode(13)
            ' The value is left-padded to seven characters, so 42 becomes "0000042". A longer
            ' value keeps only its last seven characters, so 12345678 becomes "2345678".
            newDrrowPeriode(15) = Microsoft.VisualBasic.Right("0000000" & GridPph1.ActiveRow.Cells(0).Value, 7)
            newDrrowPeriode(16) = GridPph1.ActiveRow.Cells(21).Text.Trim
            newDrrowPeriode(17) = GridPph1.ActiveRow.Cells(18).Text.Trim
            newDrrowPeriode(18) = GridPph1.ActiveRow.Cells(19).Text.Trim
            newDrrowPeriode(19) = GridPph1.ActiveRow.Cells(20).Text.Trim
            newDrrowPeriode(20) = GridPph1.ActiveRow.Cells(15).Value
            newDrrowPeriode(21) = GridPph1.ActiveRow.Cells(16).Value
            newDrrowPeriode(22) = GridPph1.ActiveRow.Cells(22).Value
            newDrrowPeriode(23) = GridPph1.ActiveRow.Cells(23).Value
            newDrrowPeriode(24) = GridPph1.ActiveRow.Cells(17).Text.Trim
            newDrrowPeriode(25) = Strnpwpcomp
            newDrrowPeriode(26) = Straddrcomp
            newDrrowPeriode(27) = GridPph1.ActiveRow.Cells(25).Value
            ds.Tables("dtpph21").Rows.Add(newDrrowPeriode)
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
            con.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        ' Reached only when filling the row worked; the Catch closes the connection itself.
        con.Close()
        'TRY PRINT
        Dim cryRpt As New RptPpphFormA1
        cryRpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperLegal
        cryRpt.SetDataSource(ds)
        cryRpt.SetParameterValue("tempat", TBoxPtempat.Text)
        ' The date is passed as day, month and four-digit year with no separators.
        cryRpt.SetParameterValue("tanggal", DtPpTgl.Value.ToString("ddMMyyyy"))
        cryRpt.SetParameterValue("nama", TBoxPNama.Text)
        cryRpt.SetParameterValue("npwp", TBoxPnpwp.Text.Replace("-", "").Replace(".", ""))
        ' This prints one collated copy of page 1 only, so any later pages of the report are not
        ' printed.
        cryRpt.PrintToPrinter(1, True, 1, 1)
        cryRpt.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rows whose column 13 is not positive are not listed. They are only counted in iclm, and
    ''' their column 9 is added to TotClm.
    ''' </summary>
    Private Sub BtnFormI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFormI.Click
        Dim iclm, nCol, nRow As Integer
        Dim TotSales, TotPph, TotClm As Long
        Dim ds As New DSPayroll
        Dim con As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        nCol = 0
        nRow = 1
        Try
            con.Open()

            Dim dtrow As Infragistics.Win.UltraWinGrid.UltraGridRow
            GridPph1.DisplayLayout.Bands(0).Columns(13).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
            For Each dtrow In GridPph1.Rows
                If dtrow.Cells(13).Value > 0 Then
                    nCol = nCol + 1
                    ' The first entry of a group opens a new dtpphi row. That row holds the year
                    ' in column 0, the entry in columns 1 to 4, and the group number nRow in
                    ' column 85.
                    If nCol = 1 Then
                        Dim newDrrow As DataRow
                        newDrrow = ds.Tables("dtpphi").NewRow
                        newDrrow(0) = DtpPeriod.Value.Year
                        newDrrow(1) = dtrow.Cells(11).Text.Replace("-", "").Replace(".", "")
                        newDrrow(2) = dtrow.Cells(2).Text
                        newDrrow(3) = dtrow.Cells(9).Value
                        newDrrow(4) = dtrow.Cells(13).Value
                        newDrrow(85) = nRow
                        ds.Tables("dtpphi").Rows.Add(newDrrow)
                    Else
                        ' Later entries of the group are written into the last dtpphi row, which
                        ' is the one opened by the first entry.
                        If ds.Tables("dtpphi").Rows.Count > 0 Then
                            With ds.Tables("dtpphi")
                                Dim nRowDs As Integer = ds.Tables("dtpphi").Rows.Count - 1
                                ' Entry n of a group goes to columns (n-1)*4+1 through (n-1)*4+4.
                                ' For example, n=3 fills columns 9 to 12 and n=20 fills columns 77
                                ' to 80, so the totals start at column 81.
                                .Rows(nRowDs).Item((nCol - 1) * 4 + 1) = dtrow.Cells(11).Text.Replace("-", "").Replace(".", "")
                                .Rows(nRowDs).Item((nCol - 1) * 4 + 2) = dtrow.Cells(2).Text
                                .Rows(nRowDs).Item((nCol - 1) * 4 + 3) = dtrow.Cells(9).Value
                                .Rows(nRowDs).Item((nCol - 1) * 4 + 4) = dtrow.Cells(13).Value
                            End With
                        End If
                    End If
                    TotSales = TotSales + dtrow.Cells(9).Value
                    TotPph = TotPph + dtrow.Cells(13).Value
                Else
                    iclm = iclm + 1
                    TotClm = TotClm + dtrow.Cells(9).Value
                End If
                ' After the twentieth entry nCol goes back to 0, so the next positive row opens a
                ' new dtpphi row and nRow moves to the next group number. With 45 positive rows
                ' this gives three dtpphi rows holding 20, 20 and 5 entries.
                If nCol = 20 Then
                    nCol = 0
                    nRow = nRow + 1
                End If
            Next
            ' Every packed row receives the same four totals, and column 86 gets the number of
            ' dtpphi rows. In the example with 45 positive rows, column 86 is 3.
            If ds.Tables("dtpphi").Rows.Count > 0 Then
                For Each rowx As DataRow In ds.Tables("dtpphi").Rows
                    rowx.Item(81) = TotSales
                    rowx.Item(82) = TotPph
                    rowx.Item(83) = TotClm
                    rowx.Item(84) = iclm
                    rowx.Item(86) = ds.Tables("dtpphi").Rows.Count
                Next
            Else
                ' When no row had a positive column 13, nCol never reaches 20, so nRow is still 1.
                ' A single row then carries the year and the totals, with 1 in columns 85 and 86.
                Dim newDrrow As DataRow
                newDrrow = ds.Tables("dtpphi").NewRow
                newDrrow(0) = DtpPeriod.Value.Year
                newDrrow(81) = TotSales
                newDrrow(82) = TotPph
                newDrrow(83) = TotClm
                newDrrow(84) = iclm
                newDrrow(85) = nRow
                newDrrow(86) = nRow
                ds.Tables("dtpphi").Rows.Add(newDrrow)
            End If

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
            con.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        con.Close()
        'TRY PRINT
        Dim cryRpt As New RptFrmPphFormI
        cryRpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperLegal
        cryRpt.SetDataSource(ds)
        ' As in Pprint, this prints one copy of the report's first page only.
        cryRpt.PrintToPrinter(1, True, 1, 1)
        cryRpt.Dispose()
        Me.Cursor = Cursors.Default
    End Sub
End Class
