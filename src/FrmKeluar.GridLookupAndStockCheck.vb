' Runs the GridKeluar grid, whose rows are held in DTKeluar. A click on an empty grid seeds a
' first row and moves the user to cell 1. Opening the CMnProduk menu fills the active cell through
' FBrw, then copies values read from NorneMexMod.mybrw2 to mybrw4 into other cells of the row.
' PValStok then limits the row's quantity in cell 4 by the reference quantity in cell 11, by what
' other DTKeluar rows with the same cell 5 value already use, and by the amount ObteNiaTra.F_stok
' returns. StrTipe and the RBtnJnsSin1/RBtnJnsSin2 choice decide which lookups and checks apply.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmKeluar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only acts when the grid has no rows, so clicks on a filled grid do nothing.
    ''' </summary>
    Private Sub GridKeluar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridKeluar.MouseClick
        If GridKeluar.Rows.Count = 0 Then
            ' Cell 4 starts at 0 so the CMnProduk lookups for columns 2 and 3 may fill it, and
            ' cell 8 = 1 sends the row down PValStok's first branch.
            Dim DrBaru As DataRow = DTKeluar.NewRow()
            DrBaru(0) = 1
            DrBaru(4) = 0
            DrBaru(8) = 1
            DTKeluar.Rows.Add(DrBaru)
            GridKeluar.Refresh()
            ' The row is activated only after Refresh so the grid already shows the new DTKeluar
            ' row; cell 1 is then made active as the first input.
            GridKeluar.Rows(0).Activate()
            GridKeluar.ActiveRow.Cells(1).Activate()
            ' Gives the odd-numbered row its striped look, with the Khaki-to-White fill plus a
            ' Gainsboro second colour on cell 14.
            If GridKeluar.Rows.Count Mod 2 = 1 Then
                GridKeluar.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GridKeluar.ActiveRow.CellAppearance.BackColor2 = Color.White
                GridKeluar.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                GridKeluar.ActiveRow.Cells(14).Appearance.BackColor2 = Color.Gainsboro
            End If
            ' Sends an F2 keystroke after cell 1 has been activated, so it acts on that cell.
            SendKeys.Send("{F2}")
        End If
    End Sub

    ''' <summary>
    ''' Fills the active cell from a lookup list chosen by its column, then copies values read from
    ''' NorneMexMod after FBrw into related cells. Any exception, including a missing active cell,
    ''' ends the fill silently and keeps what was already written.
    ''' </summary>
    Private Sub CMnProduk_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CMnProduk.Opening
        ' Nothing is filled while the grid is empty; with rows, the active cell's column index
        ' chooses the lookup list.
        If GridKeluar.Rows.Count > 0 Then
            Try
                Select Case GridKeluar.ActiveCell.Column.Index
                    Case 1
                        ' With RBtnJnsSin1, StrTipe picks the list: "001"/"012" use "podetail",
                        ' "003"/"005"/"007" use "srndetail", and any other value uses "produk".
                        If RBtnJnsSin1.Checked = True Then
                            Select Case StrTipe
                                Case "001", "012"
                                    GridKeluar.ActiveCell.Value = FBrw("podetail", GridKeluar.ActiveCell.Text)
                                    ' mybrw3 is read only after FBrw returns, so the call must
                                    ' come first; a blank or non-numeric mybrw3 leaves cell 11
                                    ' unchanged.
                                    If Not NorneMexMod.mybrw3.Trim = "" And IsNumeric(NorneMexMod.mybrw3) Then
                                        GridKeluar.ActiveRow.Cells(11).Value = CDec(NorneMexMod.mybrw3)
                                    End If
                                Case "003", "005", "007"
                                    GridKeluar.ActiveCell.Value = FBrw("srndetail", GridKeluar.ActiveCell.Text)
                                    If Not NorneMexMod.mybrw3.Trim = "" And IsNumeric(NorneMexMod.mybrw3) Then
                                        GridKeluar.ActiveRow.Cells(11).Value = CDec(NorneMexMod.mybrw3)
                                        GridKeluar.ActiveRow.Cells(17).Value = CInt(NorneMexMod.mybrw4)
                                    End If
                                Case Else
                                    GridKeluar.ActiveCell.Value = FBrw("produk", GridKeluar.ActiveCell.Text)
                            End Select
                        End If
                        ' RBtnJnsSin2 always uses the "produk" list, whatever StrTipe holds.
                        If RBtnJnsSin2.Checked = True Then
                            GridKeluar.ActiveCell.Value = FBrw("produk", GridKeluar.ActiveCell.Text)
                        End If
                        ' Cell 5 takes mybrw2 after every column-1 lookup, even when no radio
                        ' button ran a lookup, in which case it takes what an earlier FBrw call
                        ' left there.
                        GridKeluar.ActiveRow.Cells(5).Value = NorneMexMod.mybrw2
                    Case 2
                        GridKeluar.ActiveCell.Value = FBrw("colli", GridKeluar.ActiveCell.Text)
                        ' The quantity in cell 4 is filled only while it is still 0, so a quantity
                        ' the user typed is kept. Example: cell 11 = 5 and mybrw3 = "8" gives 5;
                        ' cell 11 = 0 gives 8.
                        If NorneMexMod.mybrw3.Trim <> "" AndAlso GridKeluar.ActiveRow.Cells(4).Value = 0 Then
                            If GridKeluar.ActiveRow.Cells(11).Value > 0 Then
                                If GridKeluar.ActiveRow.Cells(11).Value >= CDec(NorneMexMod.mybrw3) Then
                                    GridKeluar.ActiveRow.Cells(4).Value = CDec(NorneMexMod.mybrw3)
                                Else
                                    GridKeluar.ActiveRow.Cells(4).Value = GridKeluar.ActiveRow.Cells(11).Value
                                End If
                            Else
                                GridKeluar.ActiveRow.Cells(4).Value = CDec(NorneMexMod.mybrw3)
                            End If
                        End If
                        ' The "colli" lookup writes mybrw2 into cell 3, the cell that the column-3
                        ' lookup fills in its own case.
                        GridKeluar.ActiveRow.Cells(3).Value = NorneMexMod.mybrw2
                    Case 3
                        GridKeluar.ActiveCell.Value = FBrw("lokasi", GridKeluar.ActiveCell.Text)
                        ' Same default-quantity rule as for column 2, using mybrw3 from the
                        ' "lokasi" lookup.
                        If NorneMexMod.mybrw3.Trim <> "" AndAlso GridKeluar.ActiveRow.Cells(4).Value = 0 Then
                            If GridKeluar.ActiveRow.Cells(11).Value > 0 Then
                                If GridKeluar.ActiveRow.Cells(11).Value >= CDec(NorneMexMod.mybrw3) Then
                                    GridKeluar.ActiveRow.Cells(4).Value = CDec(NorneMexMod.mybrw3)
                                Else
                                    GridKeluar.ActiveRow.Cells(4).Value = GridKeluar.ActiveRow.Cells(11).Value
                                End If
                            Else
                                GridKeluar.ActiveRow.Cells(4).Value = CDec(NorneMexMod.mybrw3)
                            End If
                        End If
                        ' The "lokasi" lookup writes mybrw2 into cell 2.
                        GridKeluar.ActiveRow.Cells(2).Value = NorneMexMod.mybrw2
                End Select
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Checks and corrects the active row's quantity in cell 4, showing a message each time it
    ''' changes it; there is one branch for rows with cell 8 = 1 and one for rows with cell 9 = 1.
    ''' </summary>
    Public Sub PValStok()
        ' Commits pending grid edits to DTKeluar first, so the loops below read the values just
        ' typed, including the active row's own.
        GridKeluar.UpdateData()
        Dim StkTmp As Decimal
        Dim Cl As ObteNiaTra = New ObteNiaTra
        StkTmp = 0
        Dim CekQty As Decimal
        Dim i As Integer
        Dim CekQtyProduk As Decimal
        Dim j As Integer

        ' First branch: the whole quantity in cell 4 must fit within both the reference and the
        ' returned stock amount.
        If GridKeluar.ActiveRow.Cells(8).Value = 1 Then
            If (StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "007" Or StrTipe = "012") And RBtnJnsSin1.Checked = True Then
                If GridKeluar.ActiveRow.Cells(4).Value > GridKeluar.ActiveRow.Cells(11).Value Then
                    GridKeluar.ActiveRow.Cells(4).Value = GridKeluar.ActiveRow.Cells(11).Value
                    MessageBox.Show(GridKeluar.DisplayLayout.Bands(0).Columns(11).Header.Caption & " hanya " & GridKeluar.ActiveRow.Cells(11).Text)
                End If
                ' Example: cell 11 = 10 and two rows with the same cell 5 holding 4 and 7 leave 10
                ' - 11 = -1, so the active quantity is reset to 0.
                CekQty = GridKeluar.ActiveRow.Cells(11).Value
                For i = 0 To DTKeluar.Rows.Count - 1
                    If DTKeluar.Rows(i).Item(5) = GridKeluar.ActiveRow.Cells(5).Value Then
                        CekQty = CekQty - DTKeluar.Rows(i).Item(4)
                    End If
                Next
                If CekQty < 0 Then
                    GridKeluar.ActiveRow.Cells(4).Value = 0
                    MessageBox.Show("Quantity referensi tidak mencukupi ")
                End If
            End If

            ' StkTmp stays 0 when neither radio button is checked, which clears cells 2 and 3
            ' below.
            If RBtnJnsSin1.Checked = True Then
                StkTmp = Cl.F_stok(GridKeluar.ActiveRow.Cells(3).Text, GridKeluar.ActiveRow.Cells(5).Value, GridKeluar.ActiveRow.Cells(2).Text)
            End If
            If RBtnJnsSin2.Checked = True Then
                StkTmp = Cl.F_stok(CboDrM.Text, GridKeluar.ActiveRow.Cells(5).Value, "*sev*")
            End If
            ' Caps the quantity at StkTmp, e.g. 6 requested with 4 returned leaves 4.
            If StkTmp < GridKeluar.ActiveRow.Cells(4).Value Then
                GridKeluar.ActiveRow.Cells(4).Value = StkTmp
                If RBtnJnsSin1.Checked = True Then
                    MessageBox.Show("Stok untuk Colli dan Lokasi ini hanya ada " & StkTmp)
                End If
                If RBtnJnsSin2.Checked = True Then
                    MessageBox.Show("Stok hanya ada " & StkTmp)
                End If

            End If
            ' A zero amount clears cells 2 and 3 so that a different choice has to be made.
            If StkTmp = 0 Then
                GridKeluar.ActiveRow.Cells(2).Value = ""
                GridKeluar.ActiveRow.Cells(3).Value = ""
                If RBtnJnsSin1.Checked = True Then
                    MessageBox.Show("Stok untuk Colli dan Lokasi ini tidak ada")
                End If

                If RBtnJnsSin2.Checked = True Then
                    MessageBox.Show("Stok tidak ada")
                End If

            End If

        ElseIf GridKeluar.ActiveRow.Cells(9).Value = 1 Then
            ' Second branch: stock is checked only when cell 5, 2 or 3 differs from its saved copy
            ' in cells 12, 13 or 14.
            If RBtnJnsSin1.Checked = True Then
                If GridKeluar.ActiveRow.Cells(5).Value <> GridKeluar.ActiveRow.Cells(12).Value Or GridKeluar.ActiveRow.Cells(2).Value <> GridKeluar.ActiveRow.Cells(13).Value Or GridKeluar.ActiveRow.Cells(3).Value <> GridKeluar.ActiveRow.Cells(14).Value Then
                    StkTmp = Cl.F_stok(GridKeluar.ActiveRow.Cells(3).Text, GridKeluar.ActiveRow.Cells(5).Value, GridKeluar.ActiveRow.Cells(2).Value)
                    If GridKeluar.ActiveRow.Cells(4).Value > StkTmp Then
                        ' A changed item or location restores cells 5, 2, 3, 4 and 11 from cells
                        ' 12 to 16; a changed package alone restores only cells 2 and 4.
                        If GridKeluar.ActiveRow.Cells(5).Value <> GridKeluar.ActiveRow.Cells(12).Value Or GridKeluar.ActiveRow.Cells(3).Value <> GridKeluar.ActiveRow.Cells(14).Value Then
                            GridKeluar.ActiveRow.Cells(5).Value = GridKeluar.ActiveRow.Cells(12).Value
                            GridKeluar.ActiveRow.Cells(2).Value = GridKeluar.ActiveRow.Cells(13).Value
                            GridKeluar.ActiveRow.Cells(3).Value = GridKeluar.ActiveRow.Cells(14).Value
                            GridKeluar.ActiveRow.Cells(4).Value = GridKeluar.ActiveRow.Cells(15).Value
                            GridKeluar.ActiveRow.Cells(11).Value = GridKeluar.ActiveRow.Cells(16).Value
                            MessageBox.Show(" Produk tidak dapat diganti, Stok Produk hanya tinggal " & StkTmp)
                        ElseIf GridKeluar.ActiveRow.Cells(2).Value <> GridKeluar.ActiveRow.Cells(13).Value Then
                            GridKeluar.ActiveRow.Cells(2).Value = GridKeluar.ActiveRow.Cells(13).Value
                            GridKeluar.ActiveRow.Cells(4).Value = GridKeluar.ActiveRow.Cells(15).Value
                            MessageBox.Show(" Colli tidak dapat diganti, Stok Colli hanya tinggal " & StkTmp)
                        End If
                    End If
                End If
            End If
            ' With RBtnJnsSin2 only a change of cell 5 is checked, and only cells 5 and 4 are
            ' restored from cells 12 and 15.
            If RBtnJnsSin2.Checked = True Then
                If GridKeluar.ActiveRow.Cells(5).Value <> GridKeluar.ActiveRow.Cells(12).Value Then
                    StkTmp = Cl.F_stok(CboDrM.Text, GridKeluar.ActiveRow.Cells(5).Value, "*sev*")
                    If GridKeluar.ActiveRow.Cells(4).Value > StkTmp Then
                        If GridKeluar.ActiveRow.Cells(5).Value <> GridKeluar.ActiveRow.Cells(12).Value Then
                            GridKeluar.ActiveRow.Cells(5).Value = GridKeluar.ActiveRow.Cells(12).Value
                            GridKeluar.ActiveRow.Cells(4).Value = GridKeluar.ActiveRow.Cells(15).Value
                            MessageBox.Show(" Produk tidak dapat diganti, Stok Produk hanya tinggal " & StkTmp)
                        End If
                    End If
                End If
            End If

            ' For these types the quantity may grow beyond its saved value in cell 15 only by cell
            ' 11. Example: saved 3 and cell 11 = 4 cap an entry of 9 at 7.
            If (StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "007" Or StrTipe = "012") And RBtnJnsSin1.Checked = True Then
                If GridKeluar.ActiveRow.Cells(4).Value > (GridKeluar.ActiveRow.Cells(15).Value + GridKeluar.ActiveRow.Cells(11).Value) Then
                    GridKeluar.ActiveRow.Cells(4).Value = GridKeluar.ActiveRow.Cells(15).Value + GridKeluar.ActiveRow.Cells(11).Value
                    MessageBox.Show(GridKeluar.DisplayLayout.Bands(0).Columns(11).Header.Caption & " hanya " & GridKeluar.ActiveRow.Cells(4).Value)
                End If
                ' Only the increase over cell 15 needs stock: with 7 entered, 3 saved and 2
                ' returned, 4 > 2, so cell 4 becomes 3 + 2 = 5.
                If GridKeluar.ActiveRow.Cells(4).Value > GridKeluar.ActiveRow.Cells(15).Value Then
                    StkTmp = Cl.F_stok(GridKeluar.ActiveRow.Cells(3).Text, GridKeluar.ActiveRow.Cells(5).Value, GridKeluar.ActiveRow.Cells(2).Value)
                    If GridKeluar.ActiveRow.Cells(4).Value - GridKeluar.ActiveRow.Cells(15).Value > StkTmp Then
                        GridKeluar.ActiveRow.Cells(4).Value = GridKeluar.ActiveRow.Cells(15).Value + StkTmp
                        MessageBox.Show(" Stok hanya tinggal " & GridKeluar.ActiveRow.Cells(4).Value)
                    End If
                End If

                ' Each matching row uses only its increase over its own cell 15, so unchanged rows
                ' do not count against cell 11.
                CekQtyProduk = GridKeluar.ActiveRow.Cells(11).Value
                For j = 0 To DTKeluar.Rows.Count - 1
                    If DTKeluar.Rows(j).Item(5) = GridKeluar.ActiveRow.Cells(5).Value Then
                        CekQtyProduk = CekQtyProduk - (DTKeluar.Rows(j).Item(4) - DTKeluar.Rows(j).Item(15))
                    End If
                Next
                If CekQtyProduk < 0 Then
                    GridKeluar.ActiveRow.Cells(4).Value = 0
                    MessageBox.Show("Quantity referensi tidak mencukupi ")
                End If
            Else
                ' For the remaining types and radio choices, any increase over cell 15 is capped
                ' by the stock amount from the same lookup the first branch uses.
                If GridKeluar.ActiveRow.Cells(4).Value > GridKeluar.ActiveRow.Cells(15).Value Then
                    If RBtnJnsSin1.Checked = True Then
                        StkTmp = Cl.F_stok(GridKeluar.ActiveRow.Cells(3).Value, GridKeluar.ActiveRow.Cells(5).Value, GridKeluar.ActiveRow.Cells(2).Value)
                    End If
                    If RBtnJnsSin2.Checked = True Then
                        StkTmp = Cl.F_stok(CboDrM.Text, GridKeluar.ActiveRow.Cells(5).Value, "*sev*")
                    End If
                    If GridKeluar.ActiveRow.Cells(4).Value - GridKeluar.ActiveRow.Cells(15).Value > StkTmp Then
                        GridKeluar.ActiveRow.Cells(4).Value = GridKeluar.ActiveRow.Cells(15).Value + StkTmp
                        MessageBox.Show(" Stok hanya tinggal " & GridKeluar.ActiveRow.Cells(4).Value)
                    End If
                End If

            End If
        End If

    End Sub

End Class
