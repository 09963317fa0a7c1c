' Handles two drop-down events on the GridInvSU grid. Before the list in column 2 or 3 opens, it
' cancels when the preceding cell is blank, and otherwise calls P_msisdn with "from" or "to". For
' column 3, when the cell is still empty, it also preselects the CboSMsisdn2 row matching
' CboPelanggan. After the column 3 list closes, certain transfer types fill DTINV1 with one row
' per DtProd product that is not already listed for the same type, from and to, and that has
' stock.
Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    Private Sub GridInvSU_AfterCellListCloseUp(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridInvSU.AfterCellListCloseUp
        If e.Cell.Column.Index = 3 Then
            ' Runs only when type, from and to are set and cell 11 (product key) is still empty,
            ' so a row that already holds a product is left alone.
            If GridInvSU.ActiveRow.Cells(1).Text <> "" And GridInvSU.ActiveRow.Cells(2).Text <> "" And GridInvSU.ActiveRow.Cells(3).Text <> "" And GridInvSU.ActiveRow.Cells(11).Text = "" Then
                If GridInvSU.ActiveRow.Cells(1).Text = "TLD->SDc" Or GridInvSU.ActiveRow.Cells(1).Text = "TLD->SDe" Or GridInvSU.ActiveRow.Cells(1).Text = "SDe->RSc" Or GridInvSU.ActiveRow.Cells(1).Text = "SDe->RSe" Or GridInvSU.ActiveRow.Cells(1).Text = "SDe->SDe" Or GridInvSU.ActiveRow.Cells(1).Text = "SDe->SDc" Or GridInvSU.ActiveRow.Cells(1).Text = "TLD->TLD" Then
                    Dim CekStok As Boolean
                    Dim TRA As New ObteNiaTra
                    Dim RowActivate As Integer
                    Dim f_type As String = GridInvSU.ActiveRow.Cells(1).Text
                    Dim f_from As String = GridInvSU.ActiveRow.Cells(2).Text
                    Dim f_to As String = GridInvSU.ActiveRow.Cells(3).Text
                    ' This is one-based so that zero can mark "active row already filled". With
                    ' active index 2 it becomes 3, the first eligible product goes into
                    ' DTINV1.Rows(2), and later products are appended.
                    RowActivate = GridInvSU.ActiveRow.Index + 1
                    For Each rowProd As DataRow In DtProd.Rows
                        CekStok = False
                        For Each item2 As DataRow In DTINV1.Rows
                            ' A product counts as present when a row matches type, from and to in
                            ' columns 1–3 and its column 11 equals the product key rowProd(0).
                            If item2(1) = f_type And item2(2) = f_from And item2(3) = f_to And rowProd(0) = item2(11) Then
                                CekStok = True : Exit For
                            End If
                        Next
                        If CekStok = False Then
                            ' Products whose F_stok result for the source is zero or negative are
                            ' skipped.
                            If TRA.F_stok(f_from, rowProd(0), "*sev*") <= 0 Then
                                CekStok = True
                            End If
                        End If
                        If CekStok = False Then
                            If RowActivate > 0 Then
                                ' Writes into the DTINV1 row at the same position as the active
                                ' grid row.
                                DTINV1.Rows(RowActivate - 1).Item(4) = rowProd(1)
                                DTINV1.Rows(RowActivate - 1).Item(11) = rowProd(0)
                                RowActivate = 0
                            Else
                                Dim item As DataRow = DTINV1.NewRow
                                ' The sequence number is the row count before adding plus one.
                                item(0) = DTINV1.Rows.Count + 1
                                item(1) = f_type
                                item(2) = f_from
                                item(3) = f_to
                                item(4) = rowProd(1)
                                item(11) = rowProd(0)
                                item(5) = 0
                                item(6) = 0
                                item(7) = 0
                                item(8) = 0
                                item(9) = 0
                                item(10) = 0
                                item(12) = 0
                                item(13) = 0
                                item(14) = 1
                                item(16) = 0
                                item(19) = 0
                                item(21) = Now.Date
                                item(23) = Now.Date
                                DTINV1.Rows.Add(item)
                            End If
                            GridInvSU.Refresh()
                            GridInvSU.UpdateData()
                            ' When the grid has an odd number of rows, the active row gets a
                            ' khaki-to-white background.
                            If GridInvSU.Rows.Count Mod 2 = 1 Then
                                GridInvSU.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                GridInvSU.ActiveRow.CellAppearance.BackColor2 = Color.White
                                GridInvSU.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                            End If
                        End If
                    Next
                End If
            End If
        End If

    End Sub
    Private Sub GridInvSu_BeforeCellListDropDown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles GridInvSU.BeforeCellListDropDown
        Select Case e.Cell.Column.Index
            Case 2
                ' This only sets Cancel. Execution still reaches the blank-cell check and
                ' P_msisdn.
                If DtSMsisdn1.Rows.Count = 0 Then
                    e.Cancel = True
                End If
                If GridInvSU.ActiveRow.Cells(1).Text = "" Then
                    e.Cancel = True : Exit Sub
                End If
                P_msisdn("from")
            Case 3
                If DtSMsisdn2.Rows.Count = 0 Then
                    e.Cancel = True
                End If
                If GridInvSU.ActiveRow.Cells(2).Text = "" Then
                    e.Cancel = True : Exit Sub
                End If
                P_msisdn("to")
                ' The preselection happens only when no "to" value has been chosen yet, so an
                ' existing choice is kept.
                If GridInvSU.ActiveRow.Cells(3).Text = "" And CboSMsisdn2.Rows.Count > 0 Then
                    For i As Integer = 0 To CboSMsisdn2.Rows.Count - 1
                        ' Matching compares the customer combo text with column 1 of each row, and
                        ' stops at the first match.
                        If CboPelanggan.Text = CboSMsisdn2.Rows(i).Cells(1).Text Then
                            CboSMsisdn2.Rows(i).Activate() : Exit For
                        End If
                    Next
                End If
        End Select
    End Sub
End Class
