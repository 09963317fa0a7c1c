' Handles stock checks for the entry grids on the daily sales form. A context-menu handler fills
' the colli or location cell of a request grid from an FBrw lookup. It then defaults the quantity
' from mybrw3 and copies the counterpart value from mybrw2, before calling PValStok2. PValStok,
' PValStok1 and PValStok2 each work on the active row of Gridsa, GridTarik or the tab's request
' grid. They commit the pending edit with UpdateData, compare the quantity with ObteNiaTra.F_stok,
' clamp or revert cells with a message box, and finish by calling P_total for that grid.
#Region "Imports"

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports Infragistics.Win
Imports System.Drawing.Color

#End Region

Partial Public Class FrmJualHarian
    Inherits System.Windows.Forms.Form

#Region "GridMinta1"

    ''' <summary>
    ''' Tab key 2 works on GridMinta1 and key 3 on GridMinta2, and only rows whose cell 7 is 0 are
    ''' changed. Any exception is swallowed by the empty Catch, so a failed lookup leaves the grid
    ''' as it was at that point, without a message.
    ''' </summary>
    Private Sub CMnProduk1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CMnProduk1.Opening
        Try
            Select Case TabCtrl.ActiveTab.Key
                Case 2
                    ' And evaluates both operands, so ActiveRow is read even when the grid has no
                    ' rows; a resulting exception ends the handler through the empty Catch.
                    If GridMinta1.Rows.Count > 0 And GridMinta1.ActiveRow.Cells(7).Value = 0 Then
                        Select Case GridMinta1.ActiveCell.Column.Index
                            Case 2 'colli
                                ' Column 2 holds the colli. mybrw3 and mybrw2 are read only after
                                ' FBrw returns, so this call must stay before them.
                                GridMinta1.ActiveCell.Value = FBrw("colli", GridMinta1.ActiveCell.Text)
                                '--stok
                                If Not mybrw3.Trim = "" Then
                                    ' The quantity in cell 4 is filled from mybrw3 only while it
                                    ' is still 0, so a quantity the user typed is never
                                    ' overwritten.
                                    If GridMinta1.ActiveRow.Cells(4).Value = 0 Then
                                        GridMinta1.ActiveRow.Cells(4).Value = CDec(mybrw3)
                                    End If
                                End If
                                ' Choosing a colli sets the row's location (cell 3) to mybrw2.
                                GridMinta1.ActiveRow.Cells(3).Value = mybrw2

                                ' Every row with an empty location takes the same value, so rows
                                ' added earlier without a location inherit this one.
                                For j = 0 To GridMinta1.Rows.Count - 1
                                    If GridMinta1.Rows(j).Cells(3).Value = "" Then
                                        GridMinta1.Rows(j).Cells(3).Value = mybrw2
                                    End If
                                Next

                                ' PValStok2 then checks the new colli, location and quantity
                                ' against stock for the same active row.
                                PValStok2()
                            ' Column 3 holds the location. Here mybrw2 goes to the colli cell
                            ' instead, the reverse of the colli case.
                            Case 3
                                Dim mybrw2b As String = ""
                                GridMinta1.ActiveCell.Value = FBrw("lokasi", GridMinta1.ActiveCell.Text)
                                ' The chosen location is kept in mybrw2b because blank rows below
                                ' get the location, not mybrw2.
                                mybrw2b = GridMinta1.ActiveCell.Value
                                If Not mybrw3.Trim = "" Then
                                    If GridMinta1.ActiveRow.Cells(4).Value = 0 Then
                                        GridMinta1.ActiveRow.Cells(4).Value = CDec(mybrw3)
                                    End If
                                End If
                                GridMinta1.ActiveRow.Cells(2).Value = mybrw2
                                For j = 0 To GridMinta1.Rows.Count - 1
                                    If GridMinta1.Rows(j).Cells(3).Value = "" Then
                                        GridMinta1.Rows(j).Cells(3).Value = mybrw2b
                                    End If
                                Next
                                PValStok2()
                        End Select
                    End If
                ' Same steps as tab 2, applied to GridMinta2.
                Case 3
                    If GridMinta2.Rows.Count > 0 And GridMinta2.ActiveRow.Cells(7).Value = 0 Then
                        Select Case GridMinta2.ActiveCell.Column.Index
                            Case 2 'colli
                                GridMinta2.ActiveCell.Value = FBrw("colli", GridMinta2.ActiveCell.Text)
                                '--stok
                                If Not mybrw3.Trim = "" Then
                                    If GridMinta2.ActiveRow.Cells(4).Value = 0 Then
                                        GridMinta2.ActiveRow.Cells(4).Value = CDec(mybrw3)
                                    End If
                                End If
                                GridMinta2.ActiveRow.Cells(3).Value = mybrw2

                                For j = 0 To GridMinta2.Rows.Count - 1
                                    If GridMinta2.Rows(j).Cells(3).Value = "" Then
                                        GridMinta2.Rows(j).Cells(3).Value = mybrw2
                                    End If
                                Next

                                PValStok2()
                            Case 3
                                Dim mybrw2b As String = ""
                                GridMinta2.ActiveCell.Value = FBrw("lokasi", GridMinta2.ActiveCell.Text)
                                mybrw2b = GridMinta2.ActiveCell.Value
                                If Not mybrw3.Trim = "" Then
                                    If GridMinta2.ActiveRow.Cells(4).Value = 0 Then
                                        GridMinta2.ActiveRow.Cells(4).Value = CDec(mybrw3)
                                    End If
                                End If
                                GridMinta2.ActiveRow.Cells(2).Value = mybrw2
                                For j = 0 To GridMinta2.Rows.Count - 1
                                    If GridMinta2.Rows(j).Cells(3).Value = "" Then
                                        GridMinta2.Rows(j).Cells(3).Value = mybrw2b
                                    End If
                                Next
                                PValStok2()
                        End Select
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Validates Gridsa's active row. When cell 10 is 1, the quantity is capped at the stock for
    ''' its colli and location. When cell 11 is 1, a changed colli or location is rolled back if
    ''' stock is too low, and any increase over the original quantity in cell 8 is capped. Totals
    ''' for "sa" are refreshed even after an error.
    ''' </summary>
    Sub PValStok()
        ' UpdateData commits the cell being edited, so the checks below see the value just typed.
        Gridsa.UpdateData()
        Dim cls As New ObteNiaTra
        Dim stok As Decimal = 0

        Try
            If Gridsa.ActiveRow.Cells(10).Value = 1 Then
                ' F_stok takes the location (cell 3), cell 5 and the colli (cell 2). With stock 5
                ' and quantity 8, the quantity becomes 5.
                stok = cls.F_stok(Gridsa.ActiveRow.Cells(3).Text, Gridsa.ActiveRow.Cells(5).Value, Gridsa.ActiveRow.Cells(2).Text)
                If stok < Gridsa.ActiveRow.Cells(4).Value Then
                    Gridsa.ActiveRow.Cells(4).Value = stok
                    MessageBox.Show("Stok untuk Colli dan Lokasi ini hanya ada " & stok)
                End If
                ' With stock 0 the quantity was already set to 0 above. The colli and location are
                ' also cleared, so the user sees two messages in a row.
                If stok = 0 Then
                    Gridsa.ActiveRow.Cells(2).Value = ""
                    Gridsa.ActiveRow.Cells(3).Value = ""
                    MessageBox.Show("Stok untuk Colli dan Lokasi ini tidak ada")
                End If


            ElseIf Gridsa.ActiveRow.Cells(11).Value = 1 Then
                ' Cells 6, 7 and 8 hold the row's original colli, location and quantity; stock is
                ' looked up only when colli or location differ from them.
                If Gridsa.ActiveRow.Cells(2).Value <> Gridsa.ActiveRow.Cells(6).Value Or _
                    Gridsa.ActiveRow.Cells(3).Value <> Gridsa.ActiveRow.Cells(7).Value Then
                    stok = cls.F_stok(Gridsa.ActiveRow.Cells(3).Text, Gridsa.ActiveRow.Cells(5).Value, Gridsa.ActiveRow.Cells(2).Value)
                    If Gridsa.ActiveRow.Cells(4).Value > stok Then
                        ' A changed location restores all three original cells. A change of colli
                        ' alone restores only the colli and the quantity.
                        If Gridsa.ActiveRow.Cells(3).Value <> Gridsa.ActiveRow.Cells(7).Value Then
                            Gridsa.ActiveRow.Cells(2).Value = Gridsa.ActiveRow.Cells(6).Value
                            Gridsa.ActiveRow.Cells(3).Value = Gridsa.ActiveRow.Cells(7).Value
                            Gridsa.ActiveRow.Cells(4).Value = Gridsa.ActiveRow.Cells(8).Value
                            MessageBox.Show(" Lokasi Produk tidak dapat diganti, Stok Produk hanya tinggal " & stok)
                        ElseIf Gridsa.ActiveRow.Cells(2).Value <> Gridsa.ActiveRow.Cells(6).Value Then
                            Gridsa.ActiveRow.Cells(2).Value = Gridsa.ActiveRow.Cells(6).Value
                            Gridsa.ActiveRow.Cells(4).Value = Gridsa.ActiveRow.Cells(8).Value
                            MessageBox.Show(" Colli tidak dapat diganti, Stok Colli hanya tinggal " & stok)
                        End If
                    End If
                End If

                ' Runs after any rollback, so it compares the current values. With an original 10,
                ' a new quantity of 15 and stock 3, the increase of 5 exceeds 3 and the quantity
                ' becomes 13.
                If Gridsa.ActiveRow.Cells(4).Value > Gridsa.ActiveRow.Cells(8).Value Then
                    stok = cls.F_stok(Gridsa.ActiveRow.Cells(3).Value, Gridsa.ActiveRow.Cells(5).Value, Gridsa.ActiveRow.Cells(2).Value)
                    If Gridsa.ActiveRow.Cells(4).Value - Gridsa.ActiveRow.Cells(8).Value > stok Then
                        Gridsa.ActiveRow.Cells(4).Value = Gridsa.ActiveRow.Cells(8).Value + stok
                        MessageBox.Show(" Stok hanya tinggal " & Gridsa.ActiveRow.Cells(4).Value)
                    End If
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' Outside the Try, so the "sa" totals are recalculated whether or not a check failed.
        P_total("sa")
    End Sub

    ''' <summary>
    ''' Checks GridTarik's active row only when cell 10 is 1. Cell 5 is the entered amount, cell 7
    ''' the value it is reset to, and cell 4 the upper limit.
    ''' </summary>
    Sub PValStok1()
        GridTarik.UpdateData()
        Try
            Dim cls As New ObteNiaTra
            Dim stok As Decimal = 0

            If GridTarik.ActiveRow.Cells(10).Value = 1 Then
                'jika tidak sama
                If GridTarik.ActiveRow.Cells(5).Value < GridTarik.ActiveRow.Cells(7).Value Then

                    ' Here F_stok gets the location (cell 3), cell 6 and the colli (cell 2). The
                    ' difference of cells 5 and 7 is compared with the result, and cell 5 is reset
                    ' to cell 7 when it is larger.
                    stok = cls.F_stok(GridTarik.ActiveRow.Cells(3).Text, GridTarik.ActiveRow.Cells(6).Value, GridTarik.ActiveRow.Cells(2).Value)
                    If GridTarik.ActiveRow.Cells(5).Value - GridTarik.ActiveRow.Cells(7).Value > stok Then
                        GridTarik.ActiveRow.Cells(5).Value = GridTarik.ActiveRow.Cells(7).Value
                        MessageBox.Show(" Stok Produk hanya tinggal " & stok)
                    End If
                End If
                ' Independently of stock, an amount above cell 4 is reset to cell 7, and the
                ' message reports the cell 4 value.
                If GridTarik.ActiveRow.Cells(5).Value > GridTarik.ActiveRow.Cells(4).Value Then
                    GridTarik.ActiveRow.Cells(5).Value = GridTarik.ActiveRow.Cells(7).Value
                    MessageBox.Show(" Jumlah minta hanya tinggal " & GridTarik.ActiveRow.Cells(4).Value)
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


        ' Always refreshes the "tarik" totals, even after an exception was shown.
        P_total("tarik")
    End Sub

    ''' <summary>
    ''' Chooses GridMinta1 or GridMinta2 from the active tab. It applies the same rules as PValStok,
    ''' with cell 6 as the original quantity: 0 there means the quantity is capped at stock,
    ''' otherwise a row flagged in cell 8 may only grow by the available stock.
    ''' </summary>
    Sub PValStok2()
        Dim mykey As String = ""
        Try
            ' The key is kept outside the Select so the Catch can still tell which grid's totals
            ' to refresh.
            mykey = TabCtrl.ActiveTab.Key
            Select Case mykey
                Case 2
                    GridMinta1.UpdateData()
                    Dim cls As New ObteNiaTra
                    Dim stok As Decimal = 0
                    ' F_stok gets the location, cell 5 and the colli. With stock 0, the quantity
                    ' becomes 0 and colli and location are cleared.
                    If GridMinta1.ActiveRow.Cells(6).Value = 0 Then
                        stok = cls.F_stok(GridMinta1.ActiveRow.Cells(3).Text, GridMinta1.ActiveRow.Cells(5).Value, GridMinta1.ActiveRow.Cells(2).Text)
                        If stok < GridMinta1.ActiveRow.Cells(4).Value Then
                            GridMinta1.ActiveRow.Cells(4).Value = stok
                            MessageBox.Show("Stok untuk Colli dan Lokasi ini hanya ada " & stok)
                        End If
                        If stok = 0 Then
                            GridMinta1.ActiveRow.Cells(2).Value = ""
                            GridMinta1.ActiveRow.Cells(3).Value = ""
                            MessageBox.Show("Stok untuk Colli dan Lokasi ini tidak ada")
                        End If
                    ElseIf GridMinta1.ActiveRow.Cells(8).Value = 1 Then
                        'jika tidak sama
                        If GridMinta1.ActiveRow.Cells(4).Value > GridMinta1.ActiveRow.Cells(6).Value Then
                            ' With an original quantity of 4, a new quantity of 9 and stock 2, the
                            ' increase of 5 exceeds 2 and the quantity becomes 6.
                            stok = cls.F_stok(GridMinta1.ActiveRow.Cells(3).Value, GridMinta1.ActiveRow.Cells(5).Value, GridMinta1.ActiveRow.Cells(2).Value)
                            If GridMinta1.ActiveRow.Cells(4).Value - GridMinta1.ActiveRow.Cells(6).Value > stok Then
                                GridMinta1.ActiveRow.Cells(4).Value = GridMinta1.ActiveRow.Cells(6).Value + stok
                                MessageBox.Show(" Stok hanya tinggal " & GridMinta1.ActiveRow.Cells(4).Value)
                            End If
                        End If
                    End If
                    ' This is inside the Try. When a check throws, the Catch refreshes the
                    ' totals instead.
                    P_total("minta1")
                ' Same logic for GridMinta2, with totals keyed "minta2".
                Case 3
                    GridMinta2.UpdateData()
                    Dim cls As New ObteNiaTra
                    Dim stok As Decimal = 0
                    If GridMinta2.ActiveRow.Cells(6).Value = 0 Then
                        stok = cls.F_stok(GridMinta2.ActiveRow.Cells(3).Text, GridMinta2.ActiveRow.Cells(5).Value, GridMinta2.ActiveRow.Cells(2).Text)
                        If stok < GridMinta2.ActiveRow.Cells(4).Value Then
                            GridMinta2.ActiveRow.Cells(4).Value = stok
                            MessageBox.Show("Stok untuk Colli dan Lokasi ini hanya ada " & stok)
                        End If
                        If stok = 0 Then
                            GridMinta2.ActiveRow.Cells(2).Value = ""
                            GridMinta2.ActiveRow.Cells(3).Value = ""
                            MessageBox.Show("Stok untuk Colli dan Lokasi ini tidak ada")
                        End If
                    ElseIf GridMinta2.ActiveRow.Cells(8).Value = 1 Then
                        'jika tidak sama
                        If GridMinta2.ActiveRow.Cells(4).Value > GridMinta2.ActiveRow.Cells(6).Value Then
                            stok = cls.F_stok(GridMinta2.ActiveRow.Cells(3).Value, GridMinta2.ActiveRow.Cells(5).Value, GridMinta2.ActiveRow.Cells(2).Value)
                            If GridMinta2.ActiveRow.Cells(4).Value - GridMinta2.ActiveRow.Cells(6).Value > stok Then
                                GridMinta2.ActiveRow.Cells(4).Value = GridMinta2.ActiveRow.Cells(6).Value + stok
                                MessageBox.Show(" Stok hanya tinggal " & GridMinta2.ActiveRow.Cells(4).Value)
                            End If
                        End If
                    End If
                    ' This is inside the Try. When a check throws, the Catch refreshes the
                    ' totals instead.
                    P_total("minta2")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' The Try matches the key as the numbers 2 and 3, while this Catch matches the text
            ' "2" and "3". Only keys spelled exactly that way get their totals refreshed after an
            ' error.
            Select Case mykey
                Case "2"
                    P_total("minta1")
                Case "3"
                    P_total("minta2")
            End Select
        End Try
    End Sub


End Class
