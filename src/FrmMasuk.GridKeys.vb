' Handles key releases in the GridMasuk entry grid so a user can fill rows from the keyboard.
' Return and Right move through the columns in an order that depends on whether RBtnJnsSrn1 or
' RBtnJnsSrn2 is checked; Left walks back, Up and Down change row, and F1 opens a product browse.
' Rows live in the DataTable DTMasuk behind the grid: new rows are added there, the grid is
' refreshed, and then the new last row is activated. A typed product is checked for duplicates and
' looked up through FTampilProduk, and a price may be filled through ObteNiaTra1.F_Harga. On rows
' whose cell 9 holds 1, finishing the row opens FrmNoSeri and reads a count back through the
' shared field mybrw1.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs after each key is released, so the column of the still-active cell decides the action.
    ''' Delete and Backspace are routed to the first branch and never navigate. When there is no
    ''' active cell, that branch acts only if the grid is also empty.
    ''' </summary>
    Private Sub GridMasuk_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridMasuk.KeyUp
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GridMasuk.ActiveCell) = True Then
            ' Seeds the first row of an empty table with the same defaults every appended row
            ' gets: row number 1 in cell 0, 0 in cell 3, the current date and time in cell 5, and
            ' 1 in cell 11.
            If IsNothing(GridMasuk.ActiveCell) = True And GridMasuk.Rows.Count = 0 Then
                Dim Baru As DataRow = DTMasuk.NewRow
                Baru(0) = 1
                Baru(3) = 0
                Baru(5) = Now
                Baru(11) = 1
                DTMasuk.Rows.Add(Baru)
                ' Refresh makes the grid show the new DataRow before it is activated by position.
                ' The index DTMasuk.Rows.Count - 1 relies on grid rows and table rows being in the
                ' same order.
                GridMasuk.Refresh()
                GridMasuk.Rows(DTMasuk.Rows.Count - 1).Activate()
                GridMasuk.ActiveRow.Cells(1).Activate()
                ' F2 opens the newly active cell for editing so typing can start at once.
                SendKeys.Send("{F2}")
            End If
        Else


            ' KeyCode excludes modifier keys, so Shift or Ctrl with Return or an arrow is handled
            ' like the plain key.
            Select Case e.KeyCode
                Case Keys.Return, Keys.Right
                    Dim flagDuplikat As Boolean = False
                    ' The lower-cased string form of the active column picks the next step. Under
                    ' RBtnJnsSrn1 the forward path is produk, colli, quantity, tglmasuk,
                    ' tglberlaku, tglaktif, then the next row. Under RBtnJnsSrn2 colli is skipped,
                    ' and tglmasuk leads to jam (cell 23) and noref (cell 24), where the row ends.
                    Select Case GridMasuk.ActiveCell.Column.ToString.ToLower

                        Case "no"
                            GridMasuk.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")

                        Case "produk"
                            If GridMasuk.ActiveCell.Text.Trim <> "" Then
                                ' Cell 0 holds the 1-based row number. The loop compares it with x
                                ' + 1 to skip the row being edited, then reuses it to carry the
                                ' number of the clashing row into the message.
                                Dim baris As String = GridMasuk.ActiveRow.Cells(0).Text
                                Dim flagdup As Boolean = False
                                Dim xp As String = GridMasuk.ActiveRow.Cells(1).Text
                                Dim xs As String = GridMasuk.ActiveRow.Cells(2).Text
                                For x As Integer = 0 To GridMasuk.Rows.Count - 1
                                    ' And binds tighter than Or, so the test is: product matches
                                    ' and (colli also matches with RBtnJnsSrn1 checked, or
                                    ' RBtnJnsSrn2 is checked). Example: row 3 holds product A,
                                    ' colli 2, and row 1 already holds A, 2. Under RBtnJnsSrn1 the
                                    ' loop stops at x = 0 and reports row 1. Only the first clash
                                    ' is reported.
                                    If CStr(x + 1) <> baris And xp = GridMasuk.Rows(x).Cells(1).Text And (xs = GridMasuk.Rows(x).Cells(2).Text And RBtnJnsSrn1.Checked Or RBtnJnsSrn2.Checked) Then
                                        flagdup = True
                                        baris = CStr(x + 1)
                                        Exit For
                                    End If
                                Next

                                ' On a clash the typed product and the lookup value in cell 8 are
                                ' both cleared and the handler returns without moving, so focus
                                ' stays on the product cell.
                                If flagdup = True Then
                                    GridMasuk.ActiveCell.Value = ""
                                    GridMasuk.ActiveRow.Cells(8).Value = ""
                                    MessageBox.Show("Produk duplikat dengan baris " & baris)
                                    Exit Sub
                                End If

                                ' FTampilProduk turns the typed text into the value kept in cell
                                ' 8; a blank result is treated as an unregistered product.
                                Dim StrProduk As String = FTampilProduk(GridMasuk.ActiveCell.Text)
                                If StrProduk.Trim = "" Then
                                    MessageBox.Show("Produk ini belum terdaftar di database")
                                    GridMasuk.ActiveCell.Value = ""
                                    GridMasuk.ActiveRow.Cells(8).Value = ""
                                Else

                                    ' The price lookup and FrmNoSeri both receive cell 8, not the
                                    ' typed text.
                                    GridMasuk.ActiveRow.Cells(8).Value = StrProduk

                                    If RBtnJnsSrn1.Checked = True Then
                                    GridMasuk.ActiveRow.Cells(2).Activate()
                                    End If

                                    If RBtnJnsSrn1.Checked = True Then
                                        ' And is evaluated before Or, so the price lookup is
                                        ' skipped for type 001 in every case, and for type 012
                                        ' only when StrTra is POF. Every other type gets a fresh
                                        ' price in cell 4.
                                        If StrTipe = "001" Or StrTipe = "012" And StrTra = "POF" Then

                                        Else
                                            ' The entry date is passed as one integer made of its
                                            ' yyyyMMdd digits, with price kind fisikmodal. The
                                            ' result overwrites any price already in cell 4.
                                            GridMasuk.ActiveRow.Cells(4).Value = ObteNiaTra1.F_Harga(StrProduk, Integer.Parse(DTPTgl.Value.ToString("yyyyMMdd")), "fisikmodal")
                                        End If

                                    End If


                                    If RBtnJnsSrn2.Checked = True Then
                                        ' Under RBtnJnsSrn2 only type 001 skips the price; the
                                        ' StrTra test applies under RBtnJnsSrn1 alone.
                                        If StrTipe = "001" Then
                                        Else
                                            GridMasuk.ActiveRow.Cells(4).Value = ObteNiaTra1.F_Harga(StrProduk, Integer.Parse(DTPTgl.Value.ToString("yyyyMMdd")), "fisikmodal")
                                        End If

                                    End If
                                    If RBtnJnsSrn2.Checked = True Then
                                        GridMasuk.ActiveRow.Cells(3).Activate()
                                    End If

                                    ' One F2 is sent after whichever cell the mode activated.
                                    SendKeys.Send("{F2}")
                                End If
                            Else
                                ' A blank product clears the stale lookup value in cell 8 but
                                ' still lets the user move on, to colli or to quantity depending
                                ' on the mode.
                                GridMasuk.ActiveRow.Cells(8).Value = ""
                                If RBtnJnsSrn1.Checked = True Then
                                    GridMasuk.ActiveRow.Cells(2).Activate()
                                End If

                                If RBtnJnsSrn2.Checked = True Then
                                    GridMasuk.ActiveRow.Cells(3).Activate()
                                End If
                                SendKeys.Send("{F2}")
                            End If

                        Case "colli"
                            ' Leaving colli repeats the duplicate search, but here product and
                            ' colli must both match whichever mode is checked. Keys reach colli
                            ' only under RBtnJnsSrn1.
                            Dim baris As String = GridMasuk.ActiveRow.Cells(0).Text
                            Dim flagdup As Boolean = False
                            Dim xp As String = GridMasuk.ActiveRow.Cells(1).Text
                            Dim xs As String = GridMasuk.ActiveRow.Cells(2).Text
                            For x As Integer = 0 To GridMasuk.Rows.Count - 1
                                If CStr(x + 1) <> baris And xp = GridMasuk.Rows(x).Cells(1).Text And xs = GridMasuk.Rows(x).Cells(2).Text Then
                                    flagdup = True
                                    baris = CStr(x + 1)
                                    Exit For
                                End If
                            Next

                            If flagdup = True Then
                                ' Here the colli cell is cleared, yet cell 8 is cleared too. The
                                ' product must be confirmed again in produk to refill it.
                                GridMasuk.ActiveCell.Value = ""
                                GridMasuk.ActiveRow.Cells(8).Value = ""
                                MessageBox.Show("Produk duplikat dengan baris " & baris)
                                Exit Sub
                            End If


                            GridMasuk.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")

                        ' quantity and harga both continue to cell 5, tglmasuk.
                        Case "quantity"

                            GridMasuk.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                        Case "harga"
                            GridMasuk.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")

                        Case "tglmasuk"
                            If RBtnJnsSrn1.Checked = True Then
                                GridMasuk.ActiveRow.Cells(6).Activate()
                            End If

                            If RBtnJnsSrn2.Checked = True Then
                                GridMasuk.ActiveRow.Cells(23).Activate()
                            End If
                            SendKeys.Send("{F2}")
                        Case "jam"
                            GridMasuk.ActiveRow.Cells(24).Activate()
                            SendKeys.Send("{F2}")
                        ' noref ends a row on the RBtnJnsSrn2 path. Serials are collected first
                        ' only when cell 9 holds 1; Val turns blank or non-numeric text into 0,
                        ' which skips that step.
                        Case "noref"

                            If Val(GridMasuk.ActiveRow.Cells(9).Text.Trim) = 1 Then


                                ' The handler returns without moving if no location is chosen,
                                ' because FrmNoSeri is given a location looked up from CboKe.
                                If CboKe.Text.Trim = "" Then
                                    MessageBox.Show("Lokasi tidak boleh kosong")
                                    Exit Sub
                                End If
                                Dim xT As New ObteNiaTra
                                Dim intresult As Integer
                                ' A transaction number is generated only while TBoxNo is blank. It
                                ' is kept there, so later rows and dialogs reuse it.
                                If TBoxNo.Text.Trim = "" Then
                                    intresult = xT.F_Generate(strgbra, strformcode)
                                    TBoxNo.Text = intresult
                                End If


                                ' Both the str- fields and their stro- counterparts receive
                                ' identical form code, colli, product and location values here.
                                Dim FrmNS As New FrmNoSeri
                                Dim strlokasi As String = ""
                                FrmNS.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                                FrmNS.strformcode = strformcode
                                FrmNS.strcol = GridMasuk.ActiveRow.Cells(2).Text
                                FrmNS.strprod = GridMasuk.ActiveRow.Cells(8).Text
                                ' The location is the second column of the first DtKe row whose
                                ' first column equals CboKe's text. With no match, strlokasi stays
                                ' empty and is passed as is.
                                For i As Integer = 0 To DtKe.Rows.Count - 1
                                    If CboKe.Text = DtKe.Rows(i).Item(0) Then
                                        strlokasi = DtKe.Rows(i).Item(1)
                                        Exit For
                                    End If
                                Next
                                FrmNS.strloc = strlokasi
                                FrmNS.strtipe = StrTipe
                                FrmNS.strpo = TBoxPO.Text
                                FrmNS.stroformcode = strformcode
                                FrmNS.strocol = GridMasuk.ActiveRow.Cells(2).Text
                                FrmNS.stroprod = GridMasuk.ActiveRow.Cells(8).Text
                                FrmNS.stroloc = strlokasi
                                ' LblTot3 gets the full quantity in cell 3 when cell 11 is
                                ' non-zero (new rows start at 1); otherwise it gets cell 3 minus
                                ' cell 17. Example: quantity 10, cell 17 = 4, cell 11 = 0 gives 6.
                                If GridMasuk.ActiveRow.Cells(11).Value = 0 Then
                                    FrmNS.LblTot3.Text = GridMasuk.ActiveRow.Cells(3).Value - GridMasuk.ActiveRow.Cells(17).Value
                                Else
                                    FrmNS.LblTot3.Text = GridMasuk.ActiveRow.Cells(3).Value
                                End If

                                ' mybrw1 is reset before the modal dialog, so a value left
                                ' unchanged reads back as 0 and alters nothing. ShowDialog blocks
                                ' until the dialog closes.
                                mybrw1 = "0"
                                FrmNS.ShowDialog()
                                Try
                                    ' A positive number read back replaces the quantity in cell 3
                                    ' and stamps cell 20 with the transaction number. Text that
                                    ' Integer.Parse rejects throws; the empty Catch swallows it
                                    ' and the remaining assignments are skipped.
                                    If Integer.Parse(mybrw1) > 0 Then
                                        GridMasuk.ActiveRow.Cells(3).Value = Integer.Parse(mybrw1)
                                        If GridMasuk.ActiveRow.Cells(3).Value > 0 Then
                                            GridMasuk.ActiveRow.Cells(20).Value = Integer.Parse(TBoxNo.Text.Trim)
                                        Else
                                            GridMasuk.ActiveRow.Cells(20).Value = 0
                                        End If
                                    End If
                                Catch ex As Exception

                                End Try
                            End If

                            Dim colindex As Integer = GridMasuk.ActiveCell.Column.Index
                            ' After any serial step the cursor moves to the product cell of the
                            ' next row, or on the last row a new row is appended. tglaktif and
                            ' seri1 repeat this same step.
                            If GridMasuk.ActiveRow.Index < GridMasuk.Rows.Count - 1 Then
                                GridMasuk.Rows(GridMasuk.ActiveRow.Index + 1).Activate()
                                GridMasuk.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")


                            ElseIf GridMasuk.ActiveRow.Index = GridMasuk.Rows.Count - 1 Then


                                Dim Baru As DataRow = DTMasuk.NewRow
                                ' The new row number is the last row's number plus one, so a last
                                ' row numbered 4 yields 5. The other defaults match the first-row
                                ' seed.
                                Baru(0) = GridMasuk.ActiveRow.Cells(0).Value + 1
                                Baru(3) = 0
                                Baru(5) = Now
                                Baru(11) = 1

                                DTMasuk.Rows.Add(Baru)
                                GridMasuk.Refresh()
                                GridMasuk.Rows(DTMasuk.Rows.Count - 1).Activate()
                                ' Rows.Count already includes the new row, so an appended row that
                                ' makes the count odd, such as the third, gets the khaki band.
                                ' Cell 14 gets its own gradient end colour.
                                If GridMasuk.Rows.Count Mod 2 = 1 Then
                                    GridMasuk.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                    GridMasuk.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GridMasuk.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                                    GridMasuk.ActiveRow.Cells(14).Appearance.BackColor2 = Color.Gainsboro
                                End If
                                ' The product cell is activated after styling, so F2 opens it for
                                ' editing.
                                GridMasuk.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")

                            End If
                        Case "tglberlaku"

                            GridMasuk.ActiveRow.Cells(7).Activate()
                            SendKeys.Send("{F2}")
                        ' tglaktif ends a row on the RBtnJnsSrn1 path, with the same
                        ' move-or-append step as noref but no serial dialog.
                        Case "tglaktif"
                            Dim colindex As Integer = GridMasuk.ActiveCell.Column.Index
                            If GridMasuk.ActiveRow.Index < GridMasuk.Rows.Count - 1 Then
                                GridMasuk.Rows(GridMasuk.ActiveRow.Index + 1).Activate()
                                GridMasuk.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")


                            ElseIf GridMasuk.ActiveRow.Index = GridMasuk.Rows.Count - 1 Then


                                Dim Baru As DataRow = DTMasuk.NewRow
                                Baru(0) = GridMasuk.ActiveRow.Cells(0).Value + 1
                                Baru(3) = 0
                                Baru(5) = Now
                                Baru(11) = 1

                                DTMasuk.Rows.Add(Baru)
                                GridMasuk.Refresh()
                                GridMasuk.Rows(DTMasuk.Rows.Count - 1).Activate()
                                If GridMasuk.Rows.Count Mod 2 = 1 Then
                                    GridMasuk.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                    GridMasuk.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GridMasuk.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                                    GridMasuk.ActiveRow.Cells(14).Appearance.BackColor2 = Color.Gainsboro
                                End If
                                GridMasuk.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")

                            End If
                        ' seri1 opens the serial dialog only on Return. Right skips the dialog but
                        ' still moves to the next row or appends one.
                        Case "seri1"

                            If e.KeyCode = Keys.Return Then
                                ' The checks and setup match noref: cell 9 must hold 1, a location
                                ' must be chosen, and a blank TBoxNo gets a generated number.
                                If Val(GridMasuk.ActiveRow.Cells(9).Text.Trim) = 1 Then


                                    If CboKe.Text.Trim = "" Then
                                        MessageBox.Show("Lokasi tidak boleh kosong")
                                        Exit Sub
                                    End If
                                    Dim xT As New ObteNiaTra
                                    Dim intresult As Integer
                                    If TBoxNo.Text.Trim = "" Then
                                        intresult = xT.F_Generate(strgbra, strformcode)
                                        TBoxNo.Text = intresult
                                    End If


                                    Dim FrmNS As New FrmNoSeri
                                    Dim strlokasi As String = ""
                                    FrmNS.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                                    FrmNS.strformcode = strformcode
                                    FrmNS.strcol = GridMasuk.ActiveRow.Cells(2).Text
                                    FrmNS.strprod = GridMasuk.ActiveRow.Cells(8).Text
                                    For i As Integer = 0 To DtKe.Rows.Count - 1
                                        If CboKe.Text = DtKe.Rows(i).Item(0) Then
                                            strlokasi = DtKe.Rows(i).Item(1)
                                            Exit For
                                        End If
                                    Next
                                    FrmNS.strloc = strlokasi
                                    FrmNS.strtipe = StrTipe
                                    FrmNS.strpo = TBoxPO.Text
                                    FrmNS.stroformcode = strformcode
                                    FrmNS.strocol = GridMasuk.ActiveRow.Cells(2).Text
                                    FrmNS.stroprod = GridMasuk.ActiveRow.Cells(8).Text
                                    FrmNS.stroloc = strlokasi
                                    If GridMasuk.ActiveRow.Cells(11).Value = 0 Then
                                        FrmNS.LblTot3.Text = GridMasuk.ActiveRow.Cells(3).Value - GridMasuk.ActiveRow.Cells(17).Value
                                    Else
                                        FrmNS.LblTot3.Text = GridMasuk.ActiveRow.Cells(3).Value
                                    End If

                                    mybrw1 = "0"
                                    ' As in noref, the count comes back through mybrw1 once the
                                    ' modal dialog closes.
                                    FrmNS.ShowDialog()
                                    Try
                                        If Integer.Parse(mybrw1) > 0 Then
                                            GridMasuk.ActiveRow.Cells(3).Value = Integer.Parse(mybrw1)
                                            If GridMasuk.ActiveRow.Cells(3).Value > 0 Then
                                                GridMasuk.ActiveRow.Cells(20).Value = Integer.Parse(TBoxNo.Text.Trim)
                                            Else
                                                GridMasuk.ActiveRow.Cells(20).Value = 0
                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If

                            End If


                            ' Reached on both Return and Right after any serial step, including
                            ' when the dialog returned 0.
                            Dim colindex As Integer = GridMasuk.ActiveCell.Column.Index
                            If GridMasuk.ActiveRow.Index < GridMasuk.Rows.Count - 1 Then
                                GridMasuk.Rows(GridMasuk.ActiveRow.Index + 1).Activate()
                                GridMasuk.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")


                            ElseIf GridMasuk.ActiveRow.Index = GridMasuk.Rows.Count - 1 Then


                                Dim Baru As DataRow = DTMasuk.NewRow
                                Baru(0) = GridMasuk.ActiveRow.Cells(0).Value + 1
                                Baru(3) = 0
                                Baru(5) = Now
                                Baru(11) = 1

                                DTMasuk.Rows.Add(Baru)
                                GridMasuk.Refresh()
                                GridMasuk.Rows(DTMasuk.Rows.Count - 1).Activate()
                                If GridMasuk.Rows.Count Mod 2 = 1 Then
                                    GridMasuk.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                    GridMasuk.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GridMasuk.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                                    GridMasuk.ActiveRow.Cells(14).Appearance.BackColor2 = Color.Gainsboro
                                End If
                                GridMasuk.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                    End Select

                ' Down on the last row appends a row and lands in the same column of it, so each
                ' press of Down there grows the table by one row.
                Case Keys.Down
                    ' Jika di baris terakhir   
                    Dim colindex As Integer = GridMasuk.ActiveCell.Column.Index
                    If GridMasuk.ActiveRow.Index = GridMasuk.Rows.Count - 1 Then

                        Dim Baru As DataRow = DTMasuk.NewRow
                        Baru(0) = GridMasuk.ActiveRow.Cells(0).Value + 1
                        Baru(3) = 0
                        Baru(5) = Now

                        Baru(11) = 1
                        DTMasuk.Rows.Add(Baru)
                        GridMasuk.Refresh()
                        GridMasuk.Rows(DTMasuk.Rows.Count - 1).Activate()
                        ' Here the captured column is activated before the band styling, and F2
                        ' opens that column rather than the product cell.
                        GridMasuk.ActiveRow.Cells(colindex).Activate()
                        If GridMasuk.Rows.Count Mod 2 = 1 Then
                            GridMasuk.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            GridMasuk.ActiveRow.CellAppearance.BackColor2 = Color.White
                            GridMasuk.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                            GridMasuk.ActiveRow.Cells(14).Appearance.BackColor2 = Color.Gainsboro
                        End If
                        SendKeys.Send("{F2}")

                    ElseIf GridMasuk.ActiveRow.Index < GridMasuk.Rows.Count - 1 Then

                        ' On any other row, Down moves to the row below and keeps the column.
                        GridMasuk.Rows(GridMasuk.ActiveRow.Index + 1).Activate()

                        GridMasuk.ActiveRow.Cells(colindex).Activate()

                        SendKeys.Send("{F2}")

                    End If


                Case Keys.Up
                    ' Up keeps the column index and does nothing on the first row.
                    Dim colindex As Integer = GridMasuk.ActiveCell.Column.Index

                    If GridMasuk.ActiveRow.Index > 0 Then

                        GridMasuk.Rows(GridMasuk.ActiveRow.Index - 1).Activate()

                        GridMasuk.ActiveRow.Cells(colindex).Activate()

                        SendKeys.Send("{F2}")

                    End If

                Case Keys.Left
                    ' Left walks the forward order backwards. From no it goes to the product cell
                    ' of the previous row, and on the first row it does nothing. harga and seri1
                    ' have no Left case.
                    Select Case GridMasuk.ActiveCell.Column.ToString.ToLower

                        Case "no"
                            If GridMasuk.ActiveRow.Index > 0 Then
                                GridMasuk.Rows(GridMasuk.ActiveRow.Index - 1).Activate()
                                GridMasuk.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        Case "produk"
                            GridMasuk.ActiveRow.Cells(0).Activate()
                            SendKeys.Send("{F2}")
                        Case "colli"
                            GridMasuk.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        ' quantity goes back to colli under RBtnJnsSrn1 and straight to produk
                        ' under RBtnJnsSrn2, mirroring the forward skip.
                        Case "quantity"
                            If RBtnJnsSrn1.Checked = True Then
                                GridMasuk.ActiveRow.Cells(2).Activate()
                            End If

                            If RBtnJnsSrn2.Checked = True Then
                                GridMasuk.ActiveRow.Cells(1).Activate()
                            End If

                            SendKeys.Send("{F2}")
                        Case "tglmasuk"
                            GridMasuk.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "tglberlaku"
                            GridMasuk.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                        Case "tglaktif"
                            GridMasuk.ActiveRow.Cells(6).Activate()
                            SendKeys.Send("{F2}")
                        ' jam steps back to tglmasuk in cell 5, and noref steps back to jam in
                        ' cell 23.
                        Case "jam"
                            GridMasuk.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                        Case "noref"
                            GridMasuk.ActiveRow.Cells(23).Activate()
                            SendKeys.Send("{F2}")
                    End Select

                ' F1 acts only in the produk column. Which list is browsed depends on StrTipe and
                ' the checked mode.
                Case Keys.F1
                    ' Browse Produk
                    Select Case GridMasuk.ActiveCell.Column.ToString.ToLower

                        Case "produk"
                            ' flagBrw starts True, so type 001 and the Case Else types always copy
                            ' mybrw2 into cell 8 after the browse.
                            Dim flagBrw As Boolean = True
                            Select Case StrTipe
                                Case "001"
                                    ' The current cell text is passed to FBrw, and its return
                                    ' value replaces that text.
                                    GridMasuk.ActiveCell.Value = FBrw("podetail", GridMasuk.ActiveCell.Text)

                                    ' mybrw3 and mybrw4 are read after the browse. A blank or
                                    ' non-numeric value leaves cell 14 or the price in cell 4
                                    ' untouched.
                                    If mybrw3.Trim <> "" And IsNumeric(mybrw3) = True Then
                                        GridMasuk.ActiveRow.Cells(14).Value = CDec(mybrw3)
                                    End If

                                    If mybrw4.Trim <> "" And IsNumeric(mybrw4) = True Then
                                        GridMasuk.ActiveRow.Cells(4).Value = CDec(mybrw4)
                                    End If

                                Case "003", "005", "008", "009", "010", "011"
                                    ' The first = assigns and the rest compare, so flagBrw is True
                                    ' under RBtnJnsSrn1, or for type 003 under RBtnJnsSrn2. For
                                    ' the other listed types under RBtnJnsSrn2 no browse opens and
                                    ' cell 8 keeps its value.
                                    flagBrw = RBtnJnsSrn1.Checked = True Or (StrTipe = "003" And RBtnJnsSrn2.Checked = True)

                                    If RBtnJnsSrn1.Checked = True Then
                                        ' Under RBtnJnsSrn1 these types browse sindetail and take
                                        ' cell 14 and the price from mybrw3 and mybrw4, as for
                                        ' 001.
                                        GridMasuk.ActiveCell.Value = FBrw("sindetail", GridMasuk.ActiveCell.Text)

                                        If mybrw3.Trim <> "" And IsNumeric(mybrw3) = True Then
                                            GridMasuk.ActiveRow.Cells(14).Value = CDec(mybrw3)
                                        End If

                                        If mybrw4.Trim <> "" And IsNumeric(mybrw4) = True Then
                                            GridMasuk.ActiveRow.Cells(4).Value = CDec(mybrw4)
                                        End If

                                    End If

                                    If StrTipe = "003" And RBtnJnsSrn2.Checked = True Then
                                        ' Type 003 under RBtnJnsSrn2 browses plain products, with
                                        ' no update to cell 14 or the price.
                                        GridMasuk.ActiveCell.Value = FBrw("produk", GridMasuk.ActiveCell.Text)
                                    End If

                                Case Else
                                    ' Every other type browses plain products.
                                    GridMasuk.ActiveCell.Value = FBrw("produk", GridMasuk.ActiveCell.Text)
                            End Select

                            ' Column 8 is set from mybrw2 after an F1 on the product column
                            ' that ran a browse.
                            If flagBrw = True Then
                                GridMasuk.ActiveRow.Cells(8).Value = mybrw2
                            End If
                    End Select

            End Select


        End If
    End Sub

End Class
