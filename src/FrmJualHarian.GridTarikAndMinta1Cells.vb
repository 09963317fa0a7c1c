' Gives two grids, GridTarik and GridMinta1, a serial-number flow and keyboard handling. A row
' takes part in the flow only when its flag cell reads "1". In that flow TBoxNo is filled with a
' number if it is blank, the FrmNoSeri dialog is opened modally, and a positive value left in
' mybrw1 is written back into the row with that number. GridTarik's key handler moves the active
' cell to the quantity column and asks for approval when the quantity moves away from cell 7. On
' Enter it also opens the same dialog. GridMinta1's change handler marks edited rows, enables a
' toolbar tool and calls PValStok2 when columns 2 to 4 change.
Partial Public Class FrmJualHarian
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the serial flow for the active row only when cell 13 reads "1" and the location in cell
    ''' 3 is filled. Any other flag value returns with no change, and an empty location returns
    ''' after showing a message.
    ''' </summary>
    Private Sub GridTarik_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridTarik.ClickCellButton
        If IsNothing(GridTarik.ActiveRow) = False And GridTarik.Rows.Count > 0 Then
            If GridTarik.ActiveRow.Cells(13).Text.Trim <> "1" Then Exit Sub
            If GridTarik.ActiveRow.Cells(3).Text.Trim = "" Then
                MessageBox.Show("Lokasi tidak boleh kosong")
                Exit Sub
            End If
            ' F_Generate is called only when TBoxNo is blank, so a number already in the box is
            ' reused for every later row.
            Dim frm As New ObteNiaTra
            If TBoxNo.Text.Trim = "" Then
                Dim inti As Integer = frm.F_Generate(strgbra, strformcode)
                TBoxNo.Text = inti
            End If
            Dim frm2 As New FrmNoSeri
            Dim strmsg As String = ""
            ' Integer.Parse sits outside any Try, so non-numeric text in TBoxNo makes it throw out
            ' of the handler.
            frm2.inttrno = Integer.Parse(TBoxNo.Text.Trim)
            frm2.strformcode = strformcode
            ' Cell 2, cell 6 and the location in cell 3 are passed twice, once into the str fields
            ' and once into the stro fields, with the same form code. The type "002" differs from
            ' the "003" used for GridMinta1.
            frm2.strcol = GridTarik.ActiveRow.Cells(2).Text
            frm2.strprod = GridTarik.ActiveRow.Cells(6).Text
            frm2.strloc = GridTarik.ActiveRow.Cells(3).Text
            frm2.strtipe = "002"
            frm2.strpo = ""
            frm2.stroformcode = strformcode
            frm2.strocol = GridTarik.ActiveRow.Cells(2).Text
            frm2.stroprod = GridTarik.ActiveRow.Cells(6).Text
            frm2.stroloc = GridTarik.ActiveRow.Cells(3).Text
            ' If TBoxNo's text can't be assigned to intnoref, the error is ignored and the dialog
            ' still opens.
            Try
                frm2.intnoref = TBoxNo.Text
            Catch ex As Exception
            End Try
            ' The label gets cell 5 minus cell 7, so a quantity of 12 against 10 in cell 7 shows
            ' 2.
            frm2.LblTot3.Text = GridTarik.ActiveRow.Cells(5).Value - GridTarik.ActiveRow.Cells(7).Value
            ' mybrw1 is reset before the modal dialog, so a value still reading "0" afterwards
            ' leaves the row unchanged.
            mybrw1 = "0"
            frm2.ShowDialog()
            ' A positive mybrw1 replaces the quantity in cell 5 and stamps cell 15 with the
            ' transaction number. A non-numeric mybrw1 throws inside the Try and is dropped, which
            ' leaves the row as it was.
            Try
                If Integer.Parse(mybrw1) > 0 Then
                    GridTarik.ActiveRow.Cells(5).Value = Integer.Parse(mybrw1)
                    If GridTarik.ActiveRow.Cells(5).Value > 0 Then
                        GridTarik.ActiveRow.Cells(15).Value = Integer.Parse(TBoxNo.Text.Trim)
                    Else
                        GridTarik.ActiveRow.Cells(15).Value = 0
                    End If
                End If
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Delete, Backspace and a missing active cell end the handler at once. Every other key is
    ''' acted on after it is released.
    ''' </summary>
    Private Sub GridTarik_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridTarik.KeyUp
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or _
        IsNothing(GridTarik.ActiveCell) Then Exit Sub

        ' Enter and Right from any of the listed columns make the quantity cell at index 5 active,
        ' and F2 is sent so it opens for editing.
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                Dim intEdit As Boolean = False
                Select Case GridTarik.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        GridTarik.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "produk"
                        GridTarik.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "colli"
                        GridTarik.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "lokasi"
                        GridTarik.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "qtyminta"
                        GridTarik.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty"
                        GridTarik.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                        ' A quantity changed away from a positive cell 7 needs approval. With 10
                        ' in cell 7, typing 8 triggers it, but typing 10 does not, and neither
                        ' does a 0 in cell 7. When intappv is 1, the current user strusr is
                        ' recorded in cell 11 without a prompt.
                        If GridTarik.ActiveRow.Cells(5).Value <> GridTarik.ActiveRow.Cells(7).Value And GridTarik.ActiveRow.Cells(7).Value > 0 Then
                            If intappv = 1 Then
                                GridTarik.ActiveRow.Cells(11).Value = strusr
                            Else
                                ' FrmLoginS opens with module code "sinjual". If strusrapprove is
                                ' blank afterwards, cell 5 reverts to cell 7 and a message says
                                ' the amount can't change. Otherwise the approver's name goes into
                                ' cell 11.
                                Dim frm As New FrmLoginS
                                frm.strkdmdl = "sinjual"
                                frm.ShowDialog()
                                If strusrapprove.Trim = "" Then
                                    GridTarik.ActiveRow.Cells(5).Value = GridTarik.ActiveRow.Cells(7).Value
                                    MessageBox.Show("Jumlah tidak dapat diganti")
                                Else
                                    GridTarik.ActiveRow.Cells(11).Value = strusrapprove
                                End If
                            End If
                        End If
                        ' Only Enter opens the serial dialog, not Right, and it follows the same
                        ' flag, location and number rules as the click handler. An empty location
                        ' exits here, before the move to the next row.
                        If e.KeyCode = Keys.Enter AndAlso GridTarik.ActiveRow.Cells(13).Text.Trim = "1" Then
                            If GridTarik.ActiveRow.Cells(3).Text.Trim = "" Then
                                MessageBox.Show("Lokasi tidak boleh kosong")
                                Exit Sub
                            End If
                            Dim frm As New ObteNiaTra
                            If TBoxNo.Text.Trim = "" Then
                                Dim inti As Integer = frm.F_Generate(strgbra, strformcode)
                                TBoxNo.Text = inti
                            End If
                            Dim frm2 As New FrmNoSeri
                            Dim strmsg As String = ""
                            frm2.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                            frm2.strformcode = strformcode
                            frm2.strcol = GridTarik.ActiveRow.Cells(2).Text
                            frm2.strprod = GridTarik.ActiveRow.Cells(6).Text
                            frm2.strloc = GridTarik.ActiveRow.Cells(3).Text
                            frm2.strtipe = "002"
                            frm2.strpo = ""
                            frm2.stroformcode = strformcode
                            frm2.strocol = GridTarik.ActiveRow.Cells(2).Text
                            frm2.stroprod = GridTarik.ActiveRow.Cells(6).Text
                            frm2.stroloc = GridTarik.ActiveRow.Cells(3).Text
                            Try
                                frm2.intnoref = TBoxNo.Text
                            Catch ex As Exception
                            End Try
                            ' The label shows the difference after any approval revert, so a
                            ' reverted row shows 0.
                            frm2.LblTot3.Text = GridTarik.ActiveRow.Cells(5).Value - GridTarik.ActiveRow.Cells(7).Value
                            mybrw1 = "0"
                            frm2.ShowDialog()
                            Try
                                ' This is the same write-back as the click handler: a positive
                                ' mybrw1 becomes the quantity, and cell 15 gets the number.
                                If Integer.Parse(mybrw1) > 0 Then
                                    GridTarik.ActiveRow.Cells(5).Value = Integer.Parse(mybrw1)
                                    If GridTarik.ActiveRow.Cells(5).Value > 0 Then
                                        GridTarik.ActiveRow.Cells(15).Value = Integer.Parse(TBoxNo.Text.Trim)
                                    Else
                                        GridTarik.ActiveRow.Cells(15).Value = 0
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                        Dim ind As Integer = GridTarik.ActiveCell.Column.Index
                        ' On the last row the active cell stays put. On any other row the next
                        ' row's quantity cell becomes active for editing, whether or not the
                        ' dialog ran.
                        If (GridTarik.ActiveRow.Index < GridTarik.Rows.Count - 1) Then
                            GridTarik.Rows(GridTarik.ActiveRow.Index + 1).Activate()
                            GridTarik.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    ' The seri1 column follows the same Enter path as qty, dialog and move to the
                    ' next row included, but skips the approval check.
                    Case "seri1"
                        If e.KeyCode = Keys.Enter AndAlso GridTarik.ActiveRow.Cells(13).Text.Trim = "1" Then
                            If GridTarik.ActiveRow.Cells(3).Text.Trim = "" Then
                                MessageBox.Show("Lokasi tidak boleh kosong")
                                Exit Sub
                            End If
                            Dim frm As New ObteNiaTra
                            If TBoxNo.Text.Trim = "" Then
                                Dim inti As Integer = frm.F_Generate(strgbra, strformcode)
                                TBoxNo.Text = inti
                            End If
                            Dim frm2 As New FrmNoSeri
                            Dim strmsg As String = ""
                            frm2.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                            frm2.strformcode = strformcode
                            frm2.strcol = GridTarik.ActiveRow.Cells(2).Text
                            frm2.strprod = GridTarik.ActiveRow.Cells(6).Text
                            frm2.strloc = GridTarik.ActiveRow.Cells(3).Text
                            frm2.strtipe = "002"
                            frm2.strpo = ""
                            frm2.stroformcode = strformcode
                            frm2.strocol = GridTarik.ActiveRow.Cells(2).Text
                            frm2.stroprod = GridTarik.ActiveRow.Cells(6).Text
                            frm2.stroloc = GridTarik.ActiveRow.Cells(3).Text
                            Try
                                frm2.intnoref = TBoxNo.Text
                            Catch ex As Exception
                            End Try
                            frm2.LblTot3.Text = GridTarik.ActiveRow.Cells(5).Value - GridTarik.ActiveRow.Cells(7).Value
                            mybrw1 = "0"
                            frm2.ShowDialog()
                            Try
                                If Integer.Parse(mybrw1) > 0 Then
                                    GridTarik.ActiveRow.Cells(5).Value = Integer.Parse(mybrw1)
                                    If GridTarik.ActiveRow.Cells(5).Value > 0 Then
                                        GridTarik.ActiveRow.Cells(15).Value = Integer.Parse(TBoxNo.Text.Trim)
                                    Else
                                        GridTarik.ActiveRow.Cells(15).Value = 0
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                        Dim ind As Integer = GridTarik.ActiveCell.Column.Index
                        If (GridTarik.ActiveRow.Index < GridTarik.Rows.Count - 1) Then
                            GridTarik.Rows(GridTarik.ActiveRow.Index + 1).Activate()
                            GridTarik.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                        End If
                End Select
            ' Up and Down keep the same column index and move one row. They do nothing on the last
            ' row for Down or the first row for Up.
            Case Keys.Down
                Dim ind As Integer = GridTarik.ActiveCell.Column.Index
                If (GridTarik.ActiveRow.Index < GridTarik.Rows.Count - 1) Then
                    GridTarik.Rows(GridTarik.ActiveRow.Index + 1).Activate()
                    GridTarik.ActiveRow.Cells(ind).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                Dim ind As Integer = GridTarik.ActiveCell.Column.Index
                If (GridTarik.ActiveRow.Index > 0) Then
                    GridTarik.Rows(GridTarik.ActiveRow.Index - 1).Activate()
                    GridTarik.ActiveRow.Cells(ind).Activate()
                    SendKeys.Send("{F2}")
                End If
            ' Left steps back one column: qty goes to cell 4, qtyminta to cell 3, and so on down
            ' to produk at cell 0. From the no column it goes to cell 1 of the previous row, and
            ' on the first row nothing happens.
            Case Keys.Left
                Select Case GridTarik.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        If (GridTarik.ActiveRow.Index > 0) Then
                            GridTarik.Rows(GridTarik.ActiveRow.Index - 1).Activate()
                            GridTarik.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "produk"
                        GridTarik.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "colli"
                        GridTarik.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "lokasi"
                        GridTarik.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "qtyminta"
                        GridTarik.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty"
                        GridTarik.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Columns 2 and 3 show a hint in the first panel of the parent's status bar, and any other
    ''' column clears it. The cast needs the form's MdiParent to be a FrmMain.
    ''' </summary>
    Private Sub GridMinta1_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMinta1.AfterCellActivate
        Select Case GridMinta1.ActiveCell.Column.Index
            Case 2, 3
                Dim lR As FrmMain = Me.MdiParent
                lR.StBar.Panels(0).Text = "<RIGHTMOUSE> Or <F1> Daftar Stok Barang"
            Case Else
                Dim lR As FrmMain = Me.MdiParent
                lR.StBar.Panels(0).Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Follows the same serial flow as GridTarik with different cells. Cell 11 is the flag, cell 5
    ''' is the product, cell 4 is the quantity, cell 6 is subtracted for the label, the type is
    ''' "003", and the number goes into cell 13. intnoref is not set here.
    ''' </summary>
    Private Sub GridMinta1_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridMinta1.ClickCellButton
        If IsNothing(GridMinta1.ActiveRow) = False And GridMinta1.Rows.Count > 0 Then
            If GridMinta1.ActiveRow.Cells(11).Text.Trim <> "1" Then Exit Sub
            If GridMinta1.ActiveRow.Cells(3).Text.Trim = "" Then
                MessageBox.Show("Lokasi tidak boleh kosong")
                Exit Sub
            End If
            Dim frm As New ObteNiaTra
            If TBoxNo.Text.Trim = "" Then
                Dim inti As Integer = frm.F_Generate(strgbra, strformcode)
                TBoxNo.Text = inti
            End If
            Dim frm2 As New FrmNoSeri
            Dim strmsg As String = ""
            frm2.inttrno = Integer.Parse(TBoxNo.Text.Trim)
            frm2.strformcode = strformcode
            frm2.strcol = GridMinta1.ActiveRow.Cells(2).Text
            frm2.strprod = GridMinta1.ActiveRow.Cells(5).Text
            frm2.strloc = GridMinta1.ActiveRow.Cells(3).Text
            frm2.strtipe = "003"
            frm2.strpo = ""
            frm2.stroformcode = strformcode
            frm2.strocol = GridMinta1.ActiveRow.Cells(2).Text
            frm2.stroprod = GridMinta1.ActiveRow.Cells(5).Text
            frm2.stroloc = GridMinta1.ActiveRow.Cells(3).Text

            ' A quantity of 7 in cell 4 against 3 in cell 6 puts 4 in the label.
            frm2.LblTot3.Text = GridMinta1.ActiveRow.Cells(4).Value - GridMinta1.ActiveRow.Cells(6).Value
            mybrw1 = "0"
            frm2.ShowDialog()
            ' A non-numeric or non-positive mybrw1 leaves cells 4 and 13 unchanged.
            Try
                If Integer.Parse(mybrw1) > 0 Then
                    GridMinta1.ActiveRow.Cells(4).Value = Integer.Parse(mybrw1)
                    If GridMinta1.ActiveRow.Cells(4).Value > 0 Then
                        GridMinta1.ActiveRow.Cells(13).Value = Integer.Parse(TBoxNo.Text.Trim)
                    Else
                        GridMinta1.ActiveRow.Cells(13).Value = 0
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only changes that alter data count, and none count when OldStrdst is "006". When intEdit is
    ''' 1, a row's first change sets cell 8 to 1 and enables toolbar tool 1. Later changes find cell
    ''' 8 already at 1 and skip that step.
    ''' </summary>
    Private Sub GridMinta1_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridMinta1.CellChange
        If e.Cell.DataChanged = True And OldStrdst <> "006" Then
            If intEdit = 1 And GridMinta1.ActiveRow.Cells(8).Value <> 1 Then
                GridMinta1.ActiveRow.Cells(8).Value = 1
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
            ' A change in column 2, 3 or 4 calls PValStok2 each time the handler fires.
            If e.Cell.Column.Index = 2 Or _
            e.Cell.Column.Index = 3 Or _
            e.Cell.Column.Index = 4 Then
                PValStok2()
            End If
        End If
    End Sub

End Class
