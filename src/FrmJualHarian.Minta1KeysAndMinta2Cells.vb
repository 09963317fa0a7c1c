' Drives keyboard-led data entry in the two request grids of the daily sales form. In GridMinta1,
' Enter and Right walk the cursor through each row's no, produk, colli, lokasi and qty columns.
' Along the way the handler rejects a row that repeats another row's product, colli and location,
' and asks for approval when qty departs from the value in cell 6. For rows flagged in cell 11 it
' also opens FrmNoSeri to collect serial numbers. GridMinta2 reaches the same serial dialog
' through its cell button and marks rows changed while editing. The serial dialog and the F1
' lookups pass results back through the shared mybrw1, mybrw2 and mybrw3 values, which are read
' right after the dialog or lookup returns.
Imports System.Windows.Forms

Partial Public Class FrmJualHarian

    Inherits System.Windows.Forms.Form

#Region "Member Variables"

#End Region

    ''' <summary>
    ''' Handles key releases on GridMinta1. The active column's name decides the next cell. Each
    ''' step activates a cell and sends F2 so that the new cell goes into edit mode, letting the
    ''' user type straight through a row without the mouse.
    ''' </summary>
    Private Sub GridMinta1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridMinta1.KeyUp
        ' Every branch below dereferences ActiveCell or ActiveRow, so nothing runs without an
        ' active cell. KeyData includes modifiers, so only the bare Delete and Backspace keys are
        ' skipped here.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GridMinta1.ActiveCell) Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                Dim StrDup As Boolean = False
                ' The branch is chosen by the active column's text, compared in lower case.
                Select Case GridMinta1.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        GridMinta1.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "produk"
                        GridMinta1.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "colli"
                        ' Cell 0 holds the row's 1-based number. The loop uses it to skip the
                        ' active row itself, and on a hit it is overwritten with the clashing
                        ' row's number for the message.
                        Dim strrow As String = GridMinta1.ActiveRow.Cells(0).Text
                        Dim StrDupA As Boolean = False
                        Dim StrDupB As String = GridMinta1.ActiveRow.Cells(1).Text
                        Dim StrDupC As String = GridMinta1.ActiveRow.Cells(2).Text
                        Dim StrDupD As String = GridMinta1.ActiveRow.Cells(3).Text

                        For i As Integer = 0 To GridMinta1.Rows.Count - 1
                            ' A duplicate is any other row with the same produk, colli and lokasi
                            ' text. For example, if the active row is 3 and row index 0 holds the
                            ' same three values, i + 1 = 1 differs from 3, the test matches, and
                            ' the message names row 1. Only the first match is reported.
                            If Not CStr(i + 1) = strrow And StrDupB = GridMinta1.Rows(i).Cells(1).Text And StrDupC = GridMinta1.Rows(i).Cells(2).Text And StrDupD = GridMinta1.Rows(i).Cells(3).Text Then
                                StrDupA = True
                                strrow = CStr(i + 1)
                                Exit For
                            End If
                        Next
                        ' On a duplicate, the colli just entered and the row's location are
                        ' blanked and the cursor stays put, so the user must enter them again.
                        If StrDupA Then
                            GridMinta1.ActiveCell.Value = ""
                            GridMinta1.ActiveRow.Cells(3).Value = ""
                            MessageBox.Show("Produk duplikat dengan baris " & strrow)
                            Exit Sub
                        End If
                        GridMinta1.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    ' Runs the same duplicate test as for colli, once the location is known, since
                    ' a clash may only show up after lokasi is filled.
                    Case "lokasi"
                        Dim strrow As String = GridMinta1.ActiveRow.Cells(0).Text
                        Dim StrDupA As Boolean = False
                        Dim StrDupB As String = GridMinta1.ActiveRow.Cells(1).Text
                        Dim StrDupC As String = GridMinta1.ActiveRow.Cells(2).Text
                        Dim StrDupD As String = GridMinta1.ActiveRow.Cells(3).Text

                        For i As Integer = 0 To GridMinta1.Rows.Count - 1
                            If Not CStr(i + 1) = strrow And StrDupB = GridMinta1.Rows(i).Cells(1).Text And StrDupC = GridMinta1.Rows(i).Cells(2).Text And StrDupD = GridMinta1.Rows(i).Cells(3).Text Then
                                StrDupA = True
                                strrow = CStr(i + 1)
                                Exit For
                            End If
                        Next
                        ' Here both colli and lokasi are cleared, because either could have caused
                        ' the clash.
                        If StrDupA Then
                            GridMinta1.ActiveCell.Value = ""
                            GridMinta1.ActiveRow.Cells(2).Value = ""
                            GridMinta1.ActiveRow.Cells(3).Value = ""
                            MessageBox.Show("Produk duplikat dengan baris " & strrow)
                            Exit Sub
                        End If
                        GridMinta1.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    ' When cell 6 is above zero and the entered qty differs from it, the change
                    ' needs an approver, who is recorded in cell 9.
                    Case "qty"
                        If GridMinta1.ActiveRow.Cells(4).Value <> GridMinta1.ActiveRow.Cells(6).Value And GridMinta1.ActiveRow.Cells(6).Value > 0 Then
                            ' With intappv = 1, the current strusr is recorded directly. Otherwise
                            ' FrmLoginS is shown modally and strusrapprove is read after it
                            ' closes.
                            If intappv = 1 Then
                                GridMinta1.ActiveRow.Cells(9).Value = strusr
                            Else

                                Dim frmPass As New FrmLoginS
                                frmPass.strkdmdl = "sinjual"
                                frmPass.ShowDialog()
                                ' A blank approver means no approval was given, so qty is restored
                                ' from cell 6. For example, if cell 6 = 5 and the user types 8
                                ' without approval, qty goes back to 5.
                                If strusrapprove.Trim = "" Then
                                    GridMinta1.ActiveRow.Cells(4).Value = GridMinta1.ActiveRow.Cells(6).Value
                                    MessageBox.Show("Jumlah tidak dapat diganti")
                                Else
                                    GridMinta1.ActiveRow.Cells(9).Value = strusrapprove
                                End If
                            End If
                        End If

                        ' The serial-number step runs only on Enter, so pressing Right leaves the
                        ' qty cell without opening the dialog.
                        If e.KeyCode = Keys.Enter Then
                            ' Cell 11 equal to 1 flags a row that needs serial numbers. The blank
                            ' check comes first because CDbl throws on an empty string.
                            If GridMinta1.ActiveRow.Cells(11).Text.Trim <> "" AndAlso CDbl(GridMinta1.ActiveRow.Cells(11).Text.Trim) = 1 Then
                                ' The serial dialog receives the row's location, so it is refused
                                ' until lokasi is filled.
                                If GridMinta1.ActiveRow.Cells(3).Text.Trim = "" Then
                                    MessageBox.Show("Lokasi tidak boleh kosong")
                                    Exit Sub
                                End If
                                Dim clstransaksi As New ObteNiaTra
                                ' The dialog needs a transaction number. One is generated from
                                ' strgbra and strformcode only when TBoxNo is empty, and later
                                ' rows reuse it.
                                If TBoxNo.Text.Trim = "" Then
                                    Dim IntNo As Integer = clstransaksi.F_Generate(strgbra, strformcode)
                                    TBoxNo.Text = IntNo
                                End If
                                Dim FrmNo As New FrmNoSeri
                                Dim cols As String = ""
                                FrmNo.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                                FrmNo.strformcode = strformcode
                                FrmNo.strcol = GridMinta1.ActiveRow.Cells(2).Text
                                FrmNo.strprod = GridMinta1.ActiveRow.Cells(5).Text
                                FrmNo.strloc = GridMinta1.ActiveRow.Cells(3).Text
                                FrmNo.strtipe = "003"
                                FrmNo.strpo = ""
                                FrmNo.stroformcode = strformcode
                                FrmNo.strocol = GridMinta1.ActiveRow.Cells(2).Text
                                FrmNo.stroprod = GridMinta1.ActiveRow.Cells(5).Text
                                FrmNo.stroloc = GridMinta1.ActiveRow.Cells(3).Text

                                ' The label shows qty minus cell 6. For example, qty 10 with cell
                                ' 6 = 4 shows 6.
                                FrmNo.LblTot3.Text = GridMinta1.ActiveRow.Cells(4).Value - GridMinta1.ActiveRow.Cells(6).Value
                                ' mybrw1 is reset before the modal dialog so that a value left
                                ' from an earlier call is not taken as this row's result.
                                mybrw1 = "0"
                                FrmNo.ShowDialog()
                                Try
                                    ' A positive mybrw1 becomes the new qty, and the row is linked
                                    ' to the transaction number in cell 13. If mybrw1 is not
                                    ' numeric, Integer.Parse throws, the empty Catch swallows it,
                                    ' and the row keeps its values.
                                    If Integer.Parse(mybrw1) > 0 Then
                                        GridMinta1.ActiveRow.Cells(4).Value = Integer.Parse(mybrw1)
                                        If GridMinta1.ActiveRow.Cells(4).Value > 0 Then
                                            GridMinta1.ActiveRow.Cells(13).Value = Integer.Parse(TBoxNo.Text.Trim)
                                        Else
                                            GridMinta1.ActiveRow.Cells(13).Value = 0
                                        End If

                                    End If

                                Catch EX As Exception

                                End Try
                            End If
                        End If
                        Dim I As Integer = GridMinta1.ActiveCell.Column.Index
                        ' The cursor then moves to column 2 of the next row. On the last row it
                        ' stays where it is.
                        If GridMinta1.ActiveRow.Index < GridMinta1.Rows.Count - 1 Then
                            GridMinta1.Rows(GridMinta1.ActiveRow.Index + 1).Activate()
                            GridMinta1.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    ' The seri1 column repeats the qty column's Enter flow without the approval
                    ' check, so Enter here can reopen the serial dialog for the same row.
                    Case "seri1"
                        If e.KeyCode = Keys.Enter Then
                            If GridMinta1.ActiveRow.Cells(11).Text.Trim <> "" AndAlso CDbl(GridMinta1.ActiveRow.Cells(11).Text.Trim) = 1 Then
                                If GridMinta1.ActiveRow.Cells(3).Text.Trim = "" Then
                                    MessageBox.Show("Lokasi tidak boleh kosong")
                                    Exit Sub
                                End If
                                Dim clstransaksi As New ObteNiaTra
                                If TBoxNo.Text.Trim = "" Then
                                    Dim IntNo As Integer = clstransaksi.F_Generate(strgbra, strformcode)
                                    TBoxNo.Text = IntNo
                                End If
                                Dim FrmNo As New FrmNoSeri
                                Dim cols As String = ""
                                FrmNo.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                                FrmNo.strformcode = strformcode
                                FrmNo.strcol = GridMinta1.ActiveRow.Cells(2).Text
                                FrmNo.strprod = GridMinta1.ActiveRow.Cells(5).Text
                                FrmNo.strloc = GridMinta1.ActiveRow.Cells(3).Text
                                FrmNo.strtipe = "003"
                                FrmNo.strpo = ""
                                FrmNo.stroformcode = strformcode
                                FrmNo.strocol = GridMinta1.ActiveRow.Cells(2).Text
                                FrmNo.stroprod = GridMinta1.ActiveRow.Cells(5).Text
                                FrmNo.stroloc = GridMinta1.ActiveRow.Cells(3).Text

                                FrmNo.LblTot3.Text = GridMinta1.ActiveRow.Cells(4).Value - GridMinta1.ActiveRow.Cells(6).Value
                                mybrw1 = "0"
                                FrmNo.ShowDialog()
                                Try
                                    If Integer.Parse(mybrw1) > 0 Then
                                        GridMinta1.ActiveRow.Cells(4).Value = Integer.Parse(mybrw1)
                                        If GridMinta1.ActiveRow.Cells(4).Value > 0 Then
                                            GridMinta1.ActiveRow.Cells(13).Value = Integer.Parse(TBoxNo.Text.Trim)
                                        Else
                                            GridMinta1.ActiveRow.Cells(13).Value = 0
                                        End If
                                    End If

                                Catch EX As Exception

                                End Try
                            End If

                        End If
                        Dim I As Integer = GridMinta1.ActiveCell.Column.Index
                        If GridMinta1.ActiveRow.Index < GridMinta1.Rows.Count - 1 Then
                            GridMinta1.Rows(GridMinta1.ActiveRow.Index + 1).Activate()
                            GridMinta1.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        End If
                End Select

            ' Up and Down keep the column index and move one row, stopping at the first and last
            ' rows.
            Case Keys.Down
                Dim I As Integer = GridMinta1.ActiveCell.Column.Index
                If GridMinta1.ActiveRow.Index < GridMinta1.Rows.Count - 1 Then
                    GridMinta1.Rows(GridMinta1.ActiveRow.Index + 1).Activate()
                    GridMinta1.ActiveRow.Cells(I).Activate()
                    SendKeys.Send("{F2}")
                End If

            Case Keys.Up
                Dim I As Integer = GridMinta1.ActiveCell.Column.Index
                If GridMinta1.ActiveRow.Index > 0 Then
                    GridMinta1.Rows(GridMinta1.ActiveRow.Index - 1).Activate()
                    GridMinta1.ActiveRow.Cells(I).Activate()
                    SendKeys.Send("{F2}")
                End If
            ' Left steps back one column. From no, it goes to produk on the previous row, except
            ' on the first row, where nothing happens.
            Case Keys.Left
                Select Case GridMinta1.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        If GridMinta1.ActiveRow.Index > 0 Then
                            GridMinta1.Rows(GridMinta1.ActiveRow.Index - 1).Activate()
                            GridMinta1.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "produk"
                        GridMinta1.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "colli"
                        GridMinta1.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "lokasi"
                        GridMinta1.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty"
                        GridMinta1.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                End Select

            ' F1 lookups run only while cell 7 is 0. The lookup result replaces the active cell,
            ' and mybrw2 and mybrw3, read right afterwards, fill related cells before PValStok2
            ' runs on the updated grid.
            Case Keys.F1
                If GridMinta1.ActiveRow.Cells(7).Value = 0 Then
                    Select Case GridMinta1.ActiveCell.Column.Index
                        Case 2
                            GridMinta1.ActiveCell.Value = FBrw("colli", GridMinta1.ActiveCell.Text)
                            ' mybrw3 fills qty only while qty is still 0, so a quantity the user
                            ' already typed is kept.
                            If mybrw3.Trim <> "" AndAlso GridMinta1.ActiveRow.Cells(4).Value = 0 Then
                                GridMinta1.ActiveRow.Cells(4).Value = CDec(mybrw3)
                            End If
                            ' The row's lokasi takes mybrw2, and the loop below copies the same
                            ' value into every row whose lokasi is still empty, so one lookup
                            ' fills all the blanks.
                            GridMinta1.ActiveRow.Cells(3).Value = mybrw2
                            For i As Integer = 0 To GridMinta1.Rows.Count - 1
                                If GridMinta1.Rows(i).Cells(3).Value = "" Then
                                    GridMinta1.Rows(i).Cells(3).Value = mybrw2
                                End If
                            Next
                            PValStok2()
                        Case 3
                            ' For a location lookup, mybrw2 goes into colli, and the chosen
                            ' location is copied into every row whose lokasi is empty.
                            GridMinta1.ActiveCell.Value = FBrw("lokasi", GridMinta1.ActiveCell.Text)
                            Dim StrLoks As String = GridMinta1.ActiveCell.Value
                            If mybrw3.Trim <> "" AndAlso GridMinta1.ActiveRow.Cells(4).Value = 0 Then
                                GridMinta1.ActiveRow.Cells(4).Value = CDec(mybrw3)
                            End If
                            GridMinta1.ActiveRow.Cells(2).Value = mybrw2
                            For i As Integer = 0 To GridMinta1.Rows.Count - 1
                                If GridMinta1.Rows(i).Cells(3).Value = "" Then
                                    GridMinta1.Rows(i).Cells(3).Value = StrLoks
                                End If

                            Next
                            PValStok2()
                    End Select
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Shows the stock-list hint in the first status bar panel only while column 2 or 3 of
    ''' GridMinta2 is active, and clears it otherwise. The CType requires the MDI parent to be a
    ''' FrmMain.
    ''' </summary>
    Private Sub GridMinta2_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMinta2.AfterCellActivate
        Select Case GridMinta2.ActiveCell.Column.Index
            Case 2, 3
                CType(MdiParent, FrmMain).StBar.Panels(0).Text = "<RIGHTMOUSE> Or <F1> Daftar Stok Barang"
            Case Else
                CType(MdiParent, FrmMain).StBar.Panels(0).Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Cell-button counterpart of the serial step in GridMinta1, applied to GridMinta2. It uses the
    ''' same location check, number generation and mybrw1 hand-off, but passes type 004 to FrmNoSeri
    ''' instead of 003.
    ''' </summary>
    Private Sub GridMinta2_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridMinta2.ClickCellButton
        If Not IsNothing(GridMinta2.ActiveRow()) And GridMinta2.Rows.Count > 0 Then
            If GridMinta2.ActiveRow.Cells(11).Text.Trim <> "" AndAlso CDbl(GridMinta2.ActiveRow.Cells(11).Text.Trim) = 1 Then
                If GridMinta2.ActiveRow.Cells(3).Text.Trim = "" Then
                    MessageBox.Show("Lokasi tidak boleh kosong")
                    Exit Sub
                End If
                Dim clstransaksi As New ObteNiaTra
                If TBoxNo.Text.Trim = "" Then
                    Dim IntNo As Integer = clstransaksi.F_Generate(strgbra, strformcode)
                    TBoxNo.Text = IntNo
                End If
                Dim FrmNo As New FrmNoSeri
                Dim cols As String = ""
                FrmNo.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                FrmNo.strformcode = strformcode
                FrmNo.strcol = GridMinta2.ActiveRow.Cells(2).Text
                FrmNo.strprod = GridMinta2.ActiveRow.Cells(5).Text
                FrmNo.strloc = GridMinta2.ActiveRow.Cells(3).Text
                FrmNo.strtipe = "004"
                FrmNo.strpo = ""
                FrmNo.stroformcode = strformcode
                FrmNo.strocol = GridMinta2.ActiveRow.Cells(2).Text
                FrmNo.stroprod = GridMinta2.ActiveRow.Cells(5).Text
                FrmNo.stroloc = GridMinta2.ActiveRow.Cells(3).Text

                ' The dialog is shown qty minus cell 6 as the remaining quantity.
                FrmNo.LblTot3.Text = GridMinta2.ActiveRow.Cells(4).Value - GridMinta2.ActiveRow.Cells(6).Value
                mybrw1 = "0"
                FrmNo.ShowDialog()
                ' A non-numeric mybrw1 is swallowed by the empty Catch, which leaves qty and cell
                ' 13 untouched.
                Try
                    If Integer.Parse(mybrw1) > 0 Then
                        GridMinta2.ActiveRow.Cells(4).Value = Integer.Parse(mybrw1)
                        If GridMinta2.ActiveRow.Cells(4).Value > 0 Then
                            GridMinta2.ActiveRow.Cells(13).Value = Integer.Parse(TBoxNo.Text.Trim)
                        Else
                            GridMinta2.ActiveRow.Cells(13).Value = 0
                        End If
                    End If

                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tracks edits in GridMinta2 while OldStrdst is not 006. In edit mode (intEdit = 1), the row's
    ''' cell 8 is set to 1 and toolbar tool 1 is enabled. The &lt;&gt; 1 test writes the flag only
    ''' once per row.
    ''' </summary>
    Private Sub GridMinta2_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridMinta2.CellChange
        If e.Cell.DataChanged And Not OldStrdst = "006" Then
            If intEdit = 1 And GridMinta2.ActiveRow.Cells(8).Value <> 1 Then
                GridMinta2.ActiveRow.Cells(8).Value = 1
                TBarM.Tools(1).SharedProps.Enabled = True

            End If
            ' Edits to columns 2, 3 or 4 rerun PValStok2 on every data change, not just when the
            ' cell is left.
            If e.Cell.Column.Index = 2 Or e.Cell.Column.Index = 3 Or e.Cell.Column.Index = 4 Then
                Call PValStok2()
            End If
        End If

    End Sub

End Class
