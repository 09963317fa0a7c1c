' Validates and clamps the quantity in cell 5 of GridInv's active row. PValStok first sets the
' row's price (cell 4, copied into cell 11) from ObteNiaTra1.F_Harga. It then picks a check by the
' flags in cells 13 and 14 and by whether StrTipe is one of "006" to "013". Those checks compare
' the quantity with cell 18 less the quantities in DTINV, with cells 23 and 24, or with
' ObteNiaTra.F_stok for the row's cells 3, 10 and 2. Every path ends with phitung1("qty"), which
' runs after any clamp or reset.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Math

Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    Sub PValStok()

        ' Called before any cell or DTINV row is read, so the checks below work on committed grid
        ' values.
        GridInv.UpdateData()

        Dim dcTemp1, dcTemp As Decimal
        Dim ObteNiaTra As New ObteNiaTra
        dcTemp = 0

        ' Type "005" passes the picker date as an eight-digit yyyyMMdd integer with "fisikmodal".
        ' Other types pass cell 5 with "fisik".
        If StrTipe = "005" Then
            GridInv.ActiveRow.Cells(4).Value = ObteNiaTra1.F_Harga(GridInv.ActiveRow.Cells(10).Text, Integer.Parse(DTpTgl.Value.ToString("yyyyMMdd")), "fisikmodal")
        Else
            GridInv.ActiveRow.Cells(4).Value = ObteNiaTra1.F_Harga(GridInv.ActiveRow.Cells(10).Text, GridInv.ActiveRow.Cells(5).Value, "fisik")
        End If

        GridInv.ActiveRow.Cells(11).Value = GridInv.ActiveRow.Cells(4).Value

        ' Rows flagged in cell 13 are checked against the full quantity. Rows flagged in cell 14
        ' are checked only against the change from cell 23. If neither flag is 1, no clamp is
        ' applied.
        If GridInv.ActiveRow.Cells(13).Value = 1 Then
            If StrTipe = "006" Or StrTipe = "007" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Or StrTipe = "012" Or StrTipe = "013" Then
                If GridInv.ActiveRow.Cells(5).Value > GridInv.ActiveRow.Cells(18).Value Then
                    GridInv.ActiveRow.Cells(5).Value = GridInv.ActiveRow.Cells(18).Value
                    MessageBox.Show(GridInv.DisplayLayout.Bands(0).Columns(18).Header.Caption & " hanya " & GridInv.ActiveRow.Cells(18).Text)
                End If
                ' Starts from cell 18 and subtracts column 5 of each DTINV row whose column 10
                ' equals this row's cell 10. Example: 10 minus rows of 4, 3 and 5 gives -2, so the
                ' quantity is reset to 0.
                dcTemp1 = GridInv.ActiveRow.Cells(18).Value  'stok awal
                For i As Integer = 0 To DTINV.Rows.Count - 1
                    If DTINV.Rows(i).Item(10) = GridInv.ActiveRow.Cells(10).Value Then
                        dcTemp1 = dcTemp1 - DTINV.Rows(i).Item(5)
                    End If
                Next

                If dcTemp1 < 0 Then
                    GridInv.ActiveRow.Cells(5).Value = 0
                    MessageBox.Show("Quantity referensi tidak mencukupi ")
                End If
            Else
                ' Cells 3, 10 and 2 select the stock that F_stok returns. A quantity above it is
                ' cut down to it.
                dcTemp = ObteNiaTra.F_stok(GridInv.ActiveRow.Cells(3).Text, GridInv.ActiveRow.Cells(10).Value, GridInv.ActiveRow.Cells(2).Text)

                If dcTemp < GridInv.ActiveRow.Cells(5).Value Then
                    GridInv.ActiveRow.Cells(5).Value = dcTemp
                    MessageBox.Show("Stok untuk Colli dan Lokasi ini hanya ada " & dcTemp)
                End If
                ' A zero result also clears cells 2 and 3 and the price. The check above has
                ' already set the quantity to 0.
                If dcTemp = 0 Then
                    GridInv.ActiveRow.Cells(2).Value = ""
                    GridInv.ActiveRow.Cells(3).Value = ""
                    GridInv.ActiveRow.Cells(4).Value = 0
                    MessageBox.Show("Stok untuk Colli dan Lokasi ini tidak ada")
                End If
            End If
        ElseIf GridInv.ActiveRow.Cells(14).Value = 1 Then

            If StrTipe = "006" Or StrTipe = "007" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Or StrTipe = "012" Or StrTipe = "013" Then

                ' The quantity is capped at the sum of cells 23 and 24.
                If GridInv.ActiveRow.Cells(5).Value > GridInv.ActiveRow.Cells(23).Value + GridInv.ActiveRow.Cells(24).Value Then
                    GridInv.ActiveRow.Cells(5).Value = GridInv.ActiveRow.Cells(23).Value + GridInv.ActiveRow.Cells(24).Value
                    MessageBox.Show(GridInv.DisplayLayout.Bands(0).Columns(18).Header.Caption & " hanya " & GridInv.ActiveRow.Cells(5).Value)
                End If

                ' Type "012" skips the F_stok check on the increase.
                If StrTipe <> "012" Then
                    ' Only the amount above cell 23 needs stock. Example: cell 23 = 5, quantity
                    ' 12, stock 4; 7 > 4, so the quantity becomes 9.
                    If GridInv.ActiveRow.Cells(5).Value > GridInv.ActiveRow.Cells(23).Value Then
                        dcTemp = ObteNiaTra.F_stok(GridInv.ActiveRow.Cells(3).Text, GridInv.ActiveRow.Cells(10).Value, GridInv.ActiveRow.Cells(2).Value)
                        If GridInv.ActiveRow.Cells(5).Value - GridInv.ActiveRow.Cells(23).Value > dcTemp Then
                            GridInv.ActiveRow.Cells(5).Value = GridInv.ActiveRow.Cells(23).Value + dcTemp
                            MessageBox.Show(" Stok hanya tinggal " & GridInv.ActiveRow.Cells(5).Value)
                        End If
                    End If
                End If

                ' Each matching DTINV row subtracts its net change (column 5 minus column 23).
                ' Example: 10 - (8-6) - (7-4) = 5.
                dcTemp1 = GridInv.ActiveRow.Cells(18).Value  'stok awal
                For i As Integer = 0 To DTINV.Rows.Count - 1
                    If DTINV.Rows(i).Item(10) = GridInv.ActiveRow.Cells(10).Value Then
                        dcTemp1 = dcTemp1 - (DTINV.Rows(i).Item(5) - DTINV.Rows(i).Item(23))
                    End If
                Next

                If dcTemp1 < 0 Then
                    GridInv.ActiveRow.Cells(5).Value = 0
                    MessageBox.Show("Quantity referensi tidak mencukupi ")
                End If

            Else

                ' F_stok is consulted here only when cell 10, 2 or 3 differs from cell 19, 20 or
                ' 21.
                If GridInv.ActiveRow.Cells(10).Value <> GridInv.ActiveRow.Cells(19).Value Or GridInv.ActiveRow.Cells(2).Value <> GridInv.ActiveRow.Cells(20).Value Or GridInv.ActiveRow.Cells(3).Value <> GridInv.ActiveRow.Cells(21).Value Then
                    dcTemp = ObteNiaTra.F_stok(GridInv.ActiveRow.Cells(3).Text, GridInv.ActiveRow.Cells(10).Value, GridInv.ActiveRow.Cells(2).Value)

                    If GridInv.ActiveRow.Cells(5).Value > dcTemp Then
                        ' A change to cell 10 or 3 that stock cannot cover reverts the whole row.
                        ' A change only to cell 2 reverts cell 2 and the quantity.
                        If GridInv.ActiveRow.Cells(10).Value <> GridInv.ActiveRow.Cells(19).Value Or GridInv.ActiveRow.Cells(3).Value <> GridInv.ActiveRow.Cells(21).Value Then
                            ' Restores cells 10, 2, 3, 5 and 18 from cells 19, 20, 21, 23 and 24.
                            GridInv.ActiveRow.Cells(10).Value = GridInv.ActiveRow.Cells(19).Value
                            GridInv.ActiveRow.Cells(2).Value = GridInv.ActiveRow.Cells(20).Value
                            GridInv.ActiveRow.Cells(3).Value = GridInv.ActiveRow.Cells(21).Value
                            GridInv.ActiveRow.Cells(5).Value = GridInv.ActiveRow.Cells(23).Value
                            GridInv.ActiveRow.Cells(18).Value = GridInv.ActiveRow.Cells(24).Value
                            MessageBox.Show(" Produk tidak dapat diganti, Stok Produk hanya tinggal " & dcTemp)
                        ElseIf GridInv.ActiveRow.Cells(2).Value <> GridInv.ActiveRow.Cells(20).Value Then
                            GridInv.ActiveRow.Cells(2).Value = GridInv.ActiveRow.Cells(20).Value
                            GridInv.ActiveRow.Cells(5).Value = GridInv.ActiveRow.Cells(23).Value
                            MessageBox.Show(" Colli tidak dapat diganti, Stok Colli hanya tinggal " & dcTemp)
                        End If
                    End If
                End If

                ' Runs after any revert, so a reverted quantity equal to cell 23 passes without
                ' another F_stok call.
                If GridInv.ActiveRow.Cells(5).Value > GridInv.ActiveRow.Cells(23).Value Then
                    dcTemp = ObteNiaTra.F_stok(GridInv.ActiveRow.Cells(3).Value, GridInv.ActiveRow.Cells(10).Value, GridInv.ActiveRow.Cells(2).Value)
                    If GridInv.ActiveRow.Cells(5).Value - GridInv.ActiveRow.Cells(23).Value > dcTemp Then
                        GridInv.ActiveRow.Cells(5).Value = GridInv.ActiveRow.Cells(23).Value + dcTemp
                        MessageBox.Show(" Stok hanya tinggal " & GridInv.ActiveRow.Cells(5).Value)
                    End If
                End If

            End If
        End If

        phitung1("qty")

    End Sub


End Class
