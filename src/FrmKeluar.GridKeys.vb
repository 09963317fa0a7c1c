' Handles keyboard entry and navigation for the GridKeluar grid. The code relies on the grid
' showing DTKeluar's rows in order: it adds a DataRow to the table, refreshes, and then indexes
' the grid by the table's row count. A single KeyUp handler branches on the key and, for Enter,
' Right, Left and F1, on the active column. It then activates the next cell and sends F2 so that
' cell opens for editing. The radio buttons RBtnJnsSin1 and RBtnJnsSin2 decide which cells are
' visited and how strict the duplicate check is, and StrTipe decides which FBrw lookup runs and
' whether a price is fetched. FBrw lookups and the FrmNoSeri dialog pass extra results back
' through the shared NorneMexMod.mybrw1 to mybrw4 fields, so each is read right after the call
' that fills it, and every cell is addressed by fixed index.
Imports System.Data.SqlClient
Imports System.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Partial Public Class FrmKeluar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' KeyUp fires after the key's KeyDown has already been processed, so the active cell and row
    ''' seen here are the ones in place once the key has been handled.
    ''' </summary>
    Private Sub Gridkeluar_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridKeluar.KeyUp
        ' A null ActiveCell is routed into this branch, which is what lets every path under Else
        ' dereference ActiveCell and ActiveRow freely. Delete and Backspace also land here, but
        ' they do nothing unless the grid is empty.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GridKeluar.ActiveCell) Then
            ' Seeds the first row only when the grid has no rows at all. With rows present and no
            ' active cell, the key is ignored.
            If IsNothing(GridKeluar.ActiveCell) And GridKeluar.Rows.Count = 0 Then
                Dim DR1 As DataRow
                DR1 = DTKeluar.NewRow()
                DR1(0) = 1 'no
                DR1(4) = 0 ' qty
                DR1(8) = 1 'sisa qty pertama set 1 x
                ' Cell 8 starts at 1 on every new row. The FrmNoSeri branches later test it to
                ' choose whether LblTot3 shows the full quantity or quantity minus cell 15.
                DTKeluar.Rows.Add(DR1)
                ' Refresh makes the new table row appear in the grid before the grid is indexed
                ' with DTKeluar.Rows.Count - 1.
                GridKeluar.Refresh()
                'SELECT FIRST ROW
                GridKeluar.Rows(DTKeluar.Rows.Count - 1).Activate()
                'SELECT COLUMN
                GridKeluar.ActiveRow.Cells(1).Activate()
                ' F2 is sent as a keystroke so the grid enters edit mode on the cell just
                ' activated. The same activate-then-F2 pattern follows almost every move below.
                SendKeys.Send("{F2}")

                Exit Sub
            End If
        Else
            ' Only the keys listed here act, and any other key passes through with no effect.
            ' Enter and Right share one branch, but in noref and seri1 only Enter opens the
            ' dialog.
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Right 'ENTER
                    Dim i, z As Integer
                    Dim cek1, cek2, cek3 As Boolean
                    Dim strbKol, strbLoc3, strbPrd3, strbRow3, strbNo, TmpProduk As String
                    cek1 = False
                    ' The branch is picked by the column's string form, lowercased, so changing a
                    ' column's key means its case label here must change with it.
                    Select Case GridKeluar.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            GridKeluar.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "produk"
                            ' A blank product skips the duplicate check and the database lookup.
                            ' It only clears cell 5 and moves on.
                            If GridKeluar.ActiveCell.Text.Trim <> "" Then
                                ' Cell 0 holds the 1-based row number, which the loop compares
                                ' with i + 1 so that the active row never matches itself. strbRow3
                                ' is then reused to hold the matching row's number for the
                                ' message.
                                strbRow3 = GridKeluar.ActiveRow.Cells(0).Text
                                cek2 = False
                                strbPrd3 = GridKeluar.ActiveRow.Cells(1).Text
                                strbKol = GridKeluar.ActiveRow.Cells(2).Text
                                strbLoc3 = GridKeluar.ActiveRow.Cells(3).Text
                                ' Under RBtnJnsSin1 a duplicate needs the same product, colli and
                                ' lokasi (cells 1 to 3), while under RBtnJnsSin2 the product alone
                                ' is enough, and the first match wins. Example: rows 1 and 3 hold
                                ' the same product with equal cells 2 and 3. Pressing Enter in row
                                ' 3 matches at i = 0 and reports row 1.
                                For i = 0 To GridKeluar.Rows.Count - 1
                                    If RBtnJnsSin1.Checked = True Then
                                        If CStr(i + 1) <> strbRow3 And strbPrd3 = GridKeluar.Rows(i).Cells(1).Text And strbKol = GridKeluar.Rows(i).Cells(2).Text And strbLoc3 = GridKeluar.Rows(i).Cells(3).Text Then
                                            cek2 = True
                                            strbRow3 = CStr(i + 1)
                                            Exit For
                                        End If
                                    End If
                                    If RBtnJnsSin2.Checked = True Then
                                        If CStr(i + 1) <> strbRow3 And strbPrd3 = GridKeluar.Rows(i).Cells(1).Text Then
                                            cek2 = True
                                            strbRow3 = CStr(i + 1)
                                            Exit For
                                        End If
                                    End If
                                Next
                                ' On a duplicate the product, both location cells and cell 5 are
                                ' cleared, and no cell is activated. The cursor therefore stays on
                                ' the product cell for a new entry.
                                If cek2 = True Then
                                    GridKeluar.ActiveCell.Value = ""
                                    GridKeluar.ActiveRow.Cells(2).Value = ""
                                    GridKeluar.ActiveRow.Cells(3).Value = ""
                                    GridKeluar.ActiveRow.Cells(5).Value = ""
                                    MessageBox.Show("Produk duplikat dengan baris " + strbRow3)
                                    Exit Sub
                                End If
                                ' FTampilProduk turns the typed text into the value stored in cell
                                ' 5. An empty result counts as an unknown product, and both cells
                                ' are cleared without moving the cursor.
                                TmpProduk = FTampilProduk(GridKeluar.ActiveCell.Text)
                                If TmpProduk.Trim = "" Then
                                    MessageBox.Show("Produk ini belum terdaftar di database")
                                    GridKeluar.ActiveCell.Value = ""
                                    GridKeluar.ActiveRow.Cells(5).Value = ""
                                Else
                                    GridKeluar.ActiveRow.Cells(5).Value = TmpProduk
                                    If RBtnJnsSin1.Checked = True Then
                                        ' When StrTipe is 001 or 012, no price is fetched here and
                                        ' cell 23 keeps whatever it held.
                                        If StrTipe = "001" Or StrTipe = "012" Then
                                        Else
                                            ' F_Harga receives the value just put in cell 5 and
                                            ' the DTPTgl date. The date is formatted as yyyyMMdd
                                            ' and parsed to one eight-digit integer, so later
                                            ' dates compare as larger numbers.
                                            GridKeluar.ActiveRow.Cells(23).Value = ObteNiaTra1.F_Harga(TmpProduk, Integer.Parse(DTPTgl.Value.ToString("yyyyMMdd")), "fisikmodal")
                                        End If
                                    End If
                                    If RBtnJnsSin2.Checked = True Then
                                        GridKeluar.ActiveRow.Cells(23).Value = ObteNiaTra1.F_Harga(TmpProduk, Integer.Parse(DTPTgl.Value.ToString("yyyyMMdd")), "fisikmodal")
                                    End If
                                    ' RBtnJnsSin1 continues to colli (cell 2). RBtnJnsSin2 skips
                                    ' colli and lokasi and goes straight to quantity (cell 4).
                                    If RBtnJnsSin1.Checked = True Then
                                        GridKeluar.ActiveRow.Cells(2).Activate()
                                    End If
                                    If RBtnJnsSin2.Checked = True Then
                                        GridKeluar.ActiveRow.Cells(4).Activate()
                                    End If
                                    ' One F2 serves both radio paths, because only one of the two
                                    ' Activate calls above runs.
                                    SendKeys.Send("{F2}")
                                End If
                            Else
                                ' Blanking cell 5 keeps it consistent with the now empty product
                                ' cell.
                                GridKeluar.ActiveRow.Cells(5).Value = ""
                                If RBtnJnsSin1.Checked = True Then
                                    GridKeluar.ActiveRow.Cells(2).Activate()
                                End If
                                If RBtnJnsSin2.Checked = True Then
                                    GridKeluar.ActiveRow.Cells(4).Activate()
                                End If
                                SendKeys.Send("{F2}")
                            End If
                        ' Colli and lokasi re-run the full three-cell duplicate test whatever the
                        ' radio buttons say, because changing either cell can create a new match
                        ' with another row.
                        Case "colli"
                            strbNo = GridKeluar.ActiveRow.Cells(0).Text
                            cek3 = False
                            strbPrd3 = GridKeluar.ActiveRow.Cells(1).Text
                            strbKol = GridKeluar.ActiveRow.Cells(2).Text
                            strbLoc3 = GridKeluar.ActiveRow.Cells(3).Text
                            For i = 0 To GridKeluar.Rows.Count - 1
                                If CStr(i + 1) <> strbNo And strbPrd3 = GridKeluar.Rows(i).Cells(1).Text And strbKol = GridKeluar.Rows(i).Cells(2).Text And strbLoc3 = GridKeluar.Rows(i).Cells(3).Text Then
                                    cek3 = True
                                    strbNo = CStr(i + 1)
                                    Exit For
                                End If
                            Next
                            ' A collision clears the same four cells as the product check, product
                            ' included, so the row has to be filled in again from the product
                            ' cell.
                            If cek3 = True Then
                                GridKeluar.ActiveCell.Value = ""
                                GridKeluar.ActiveRow.Cells(2).Value = ""
                                GridKeluar.ActiveRow.Cells(3).Value = ""
                                GridKeluar.ActiveRow.Cells(5).Value = ""
                                MessageBox.Show("Produk duplikat dengan baris " + strbNo)
                                Exit Sub
                            End If
                            GridKeluar.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        ' Same test as colli, except that success moves on to quantity (cell 4).
                        Case "lokasi"
                            strbNo = GridKeluar.ActiveRow.Cells(0).Text
                            cek3 = False
                            strbPrd3 = GridKeluar.ActiveRow.Cells(1).Text
                            strbKol = GridKeluar.ActiveRow.Cells(2).Text
                            strbLoc3 = GridKeluar.ActiveRow.Cells(3).Text
                            For i = 0 To GridKeluar.Rows.Count - 1
                                If CStr(i + 1) <> strbNo And strbPrd3 = GridKeluar.Rows(i).Cells(1).Text And strbKol = GridKeluar.Rows(i).Cells(2).Text And strbLoc3 = GridKeluar.Rows(i).Cells(3).Text Then
                                    cek3 = True
                                    strbNo = CStr(i + 1)
                                    Exit For
                                End If
                            Next
                            If cek3 = True Then
                                GridKeluar.ActiveCell.Value = ""
                                GridKeluar.ActiveRow.Cells(2).Value = ""
                                GridKeluar.ActiveRow.Cells(3).Value = ""
                                GridKeluar.ActiveRow.Cells(5).Value = ""
                                MessageBox.Show("Produk duplikat dengan baris " + strbNo)
                                Exit Sub
                            End If
                            GridKeluar.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        Case "quantity"
                            ' Cell 6 equal to 1 sends the cursor to cell 7 instead of ending the
                            ' row. The noref and seri1 branches test the same flag before opening
                            ' FrmNoSeri.
                            If GridKeluar.ActiveRow.Cells(6).Value = 1 Then 'unique
                                GridKeluar.ActiveRow.Cells(7).Activate()

                                SendKeys.Send("{F2}")
                                Exit Sub
                            Else
                                ' Under RBtnJnsSin2, Enter moves to cell 19. Under RBtnJnsSin1 the
                                ' row is finished, and the cursor goes to the next row's product
                                ' cell, adding a row when on the last one.
                                If RBtnJnsSin2.Checked = True Then
                                    GridKeluar.ActiveRow.Cells(19).Activate()
                                    SendKeys.Send("{F2}")
                                End If
                                If RBtnJnsSin1.Checked = True Then
                                    z = GridKeluar.ActiveCell.Column.Index
                                    ' Moving down lands on column 1 of the next row rather than
                                    ' staying in the quantity column.
                                    If GridKeluar.ActiveRow.Index < GridKeluar.Rows.Count - 1 Then
                                        GridKeluar.Rows(GridKeluar.ActiveRow.Index + 1).Activate()
                                        GridKeluar.ActiveRow.Cells(1).Activate()
                                        SendKeys.Send("{F2}")
                                    ElseIf GridKeluar.ActiveRow.Index = GridKeluar.Rows.Count - 1 Then
                                        Dim DR1 As DataRow
                                        DR1 = DTKeluar.NewRow()
                                        ' The new row's number is the active row's number plus
                                        ' one, so a last row showing 4 gives 5. It is read before
                                        ' the new row becomes active.
                                        DR1(0) = GridKeluar.ActiveRow.Cells(0).Value + 1
                                        DR1(4) = 0 ' qty
                                        DR1(8) = 1 'sisa qty pertama set 1 x
                                        DTKeluar.Rows.Add(DR1)
                                        GridKeluar.Refresh()
                                        'SELECT FIRST ROW
                                        GridKeluar.Rows(DTKeluar.Rows.Count - 1).Activate()
                                        ' After the add, an odd row count means the new row sits
                                        ' at an odd position (1st, 3rd, 5th). Those rows get khaki
                                        ' cells with Gainsboro as the second color of cell 14, and
                                        ' even rows keep the grid default. Example: 2 rows become
                                        ' 3, so the third row is khaki.
                                        If GridKeluar.Rows.Count Mod 2 = 1 Then
                                            GridKeluar.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                            GridKeluar.ActiveRow.CellAppearance.BackColor2 = Color.White
                                            GridKeluar.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                                            GridKeluar.ActiveRow.Cells(14).Appearance.BackColor2 = Color.Gainsboro
                                        End If
                                        'SELECT COLUMN
                                        GridKeluar.ActiveRow.Cells(1).Activate()
                                        SendKeys.Send("{F2}")
                                    End If
                                End If
                            End If
                        Case "jam"
                            ' Enter or Right on jam moves to cell 20.
                            GridKeluar.ActiveRow.Cells(20).Activate()
                            SendKeys.Send("{F2}")
                        Case "noref"
                            If e.KeyCode = Keys.Enter Then
                                ' Only Enter opens the serial dialog. Right skips it and falls
                                ' through to the row advance further down.
                                If GridKeluar.ActiveRow.Cells(6).Text.Trim = 1 Then ' yg barcode
                                    ' A location is required before the dialog opens. Returning
                                    ' early leaves the cursor on this cell.
                                    If GridKeluar.ActiveRow.Cells(3).Text.Trim = "" Then
                                        MessageBox.Show("Lokasi tidak boleh kosong")
                                        Exit Sub
                                    End If
                                    Dim NorneMex_Tras As New ObteNiaTra
                                    ' The dialog needs a transaction number, so the first time one
                                    ' is generated from NorneMexMod.strgbra and strformcode and
                                    ' written to TBoxNo, and later rows reuse it. Integer.Parse
                                    ' below throws if TBoxNo holds text that is not an integer.
                                    If TBoxNo.Text.Trim = "" Then
                                        Dim noidcmsubs As Integer
                                        noidcmsubs = NorneMex_Tras.F_Generate(NorneMexMod.strgbra, strformcode)
                                        TBoxNo.Text = noidcmsubs
                                    End If
                                    Dim FrmNoSeri1 As New FrmNoSeri()
                                    Dim strNoSeri As String = ""
                                    ' FrmNoSeri gets the transaction number, the form code, colli
                                    ' (cell 2), the cell-5 product and lokasi (cell 3).
                                    ' stroformcode, strocol, stroprod and stroloc receive the same
                                    ' values as their counterparts.
                                    FrmNoSeri1.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                                    FrmNoSeri1.strformcode = strformcode
                                    FrmNoSeri1.strcol = GridKeluar.ActiveRow.Cells(2).Text
                                    FrmNoSeri1.strprod = GridKeluar.ActiveRow.Cells(5).Text
                                    FrmNoSeri1.strloc = GridKeluar.ActiveRow.Cells(3).Text
                                    FrmNoSeri1.strtipe = StrTipe
                                    ' strpo is always passed empty from this form.
                                    FrmNoSeri1.strpo = ""
                                    FrmNoSeri1.stroformcode = strformcode
                                    FrmNoSeri1.strocol = GridKeluar.ActiveRow.Cells(2).Text
                                    FrmNoSeri1.stroprod = GridKeluar.ActiveRow.Cells(5).Text
                                    FrmNoSeri1.stroloc = GridKeluar.ActiveRow.Cells(3).Text
                                    ' While cell 8 is 0, the label shows quantity minus cell 15,
                                    ' so 10 and 4 give 6. The 1 set on new rows makes it show the
                                    ' full quantity instead.
                                    If GridKeluar.ActiveRow.Cells(8).Value = 0 Then
                                        FrmNoSeri1.LblTot3.Text = GridKeluar.ActiveRow.Cells(4).Value - GridKeluar.ActiveRow.Cells(15).Value
                                    Else
                                        FrmNoSeri1.LblTot3.Text = GridKeluar.ActiveRow.Cells(4).Value
                                    End If
                                    ' mybrw1 is reset before the modal dialog, so a dialog that
                                    ' closes without setting it reads as 0 and leaves the row
                                    ' unchanged.
                                    NorneMexMod.mybrw1 = "0"
                                    FrmNoSeri1.ShowDialog()
                                    ' A form shown with ShowDialog is not disposed when it closes,
                                    ' so it is disposed here once it returns.
                                    FrmNoSeri1.Dispose()
                                    ' A positive count from the dialog replaces the quantity and
                                    ' stamps cell 18 with the transaction number. If mybrw1 or
                                    ' TBoxNo does not parse, the empty Catch swallows the
                                    ' exception, and whatever was already written stays.
                                    Try
                                        If Integer.Parse(NorneMexMod.mybrw1) > 0 Then
                                            GridKeluar.ActiveRow.Cells(4).Value = Integer.Parse(NorneMexMod.mybrw1)
                                            If GridKeluar.ActiveRow.Cells(4).Value > 0 Then
                                                GridKeluar.ActiveRow.Cells(18).Value = Integer.Parse(TBoxNo.Text.Trim)
                                            Else
                                                GridKeluar.ActiveRow.Cells(18).Value = 0
                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If
                            End If
                            ' Both Enter and Right end here. The cursor moves to the next row's
                            ' product cell, or on the last row a numbered row is added exactly as
                            ' in the quantity branch.
                            z = GridKeluar.ActiveCell.Column.Index
                            If GridKeluar.ActiveRow.Index < GridKeluar.Rows.Count - 1 Then
                                GridKeluar.Rows(GridKeluar.ActiveRow.Index + 1).Activate()
                                GridKeluar.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            ElseIf GridKeluar.ActiveRow.Index = GridKeluar.Rows.Count - 1 Then
                                Dim DR1 As DataRow
                                DR1 = DTKeluar.NewRow()
                                DR1(0) = GridKeluar.ActiveRow.Cells(0).Value + 1
                                DR1(4) = 0 ' qty
                                DR1(8) = 1 'sisa qty pertama set 1 x
                                DTKeluar.Rows.Add(DR1)
                                GridKeluar.Refresh()
                                'SELECT FIRST ROW
                                GridKeluar.Rows(DTKeluar.Rows.Count - 1).Activate()
                                If GridKeluar.Rows.Count Mod 2 = 1 Then
                                    GridKeluar.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                    GridKeluar.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GridKeluar.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                                    GridKeluar.ActiveRow.Cells(14).Appearance.BackColor2 = Color.Gainsboro
                                End If
                                'SELECT COLUMN
                                GridKeluar.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        ' seri1 repeats the noref flow step for step, so a change to either branch
                        ' has to be copied to the other to keep them alike.
                        Case "seri1"
                            If e.KeyCode = Keys.Enter Then
                                If GridKeluar.ActiveRow.Cells(6).Text.Trim = 1 Then ' yg barcode
                                    If GridKeluar.ActiveRow.Cells(3).Text.Trim = "" Then
                                        MessageBox.Show("Lokasi tidak boleh kosong")
                                        Exit Sub
                                    End If
                                    Dim NorneMex_Tras As New ObteNiaTra
                                    If TBoxNo.Text.Trim = "" Then
                                        Dim noidcmsubs As Integer
                                        noidcmsubs = NorneMex_Tras.F_Generate(NorneMexMod.strgbra, strformcode)
                                        TBoxNo.Text = noidcmsubs
                                    End If
                                    Dim FrmNoSeri1 As New FrmNoSeri()
                                    Dim strNoSeri As String = ""
                                    FrmNoSeri1.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                                    FrmNoSeri1.strformcode = strformcode
                                    FrmNoSeri1.strcol = GridKeluar.ActiveRow.Cells(2).Text
                                    FrmNoSeri1.strprod = GridKeluar.ActiveRow.Cells(5).Text
                                    FrmNoSeri1.strloc = GridKeluar.ActiveRow.Cells(3).Text
                                    FrmNoSeri1.strtipe = StrTipe
                                    FrmNoSeri1.strpo = ""
                                    FrmNoSeri1.stroformcode = strformcode
                                    FrmNoSeri1.strocol = GridKeluar.ActiveRow.Cells(2).Text
                                    FrmNoSeri1.stroprod = GridKeluar.ActiveRow.Cells(5).Text
                                    FrmNoSeri1.stroloc = GridKeluar.ActiveRow.Cells(3).Text
                                    If GridKeluar.ActiveRow.Cells(8).Value = 0 Then
                                        FrmNoSeri1.LblTot3.Text = GridKeluar.ActiveRow.Cells(4).Value - GridKeluar.ActiveRow.Cells(15).Value
                                    Else
                                        FrmNoSeri1.LblTot3.Text = GridKeluar.ActiveRow.Cells(4).Value
                                    End If
                                    NorneMexMod.mybrw1 = "0"
                                    FrmNoSeri1.ShowDialog()
                                    FrmNoSeri1.Dispose()
                                    Try
                                        If Integer.Parse(NorneMexMod.mybrw1) > 0 Then
                                            GridKeluar.ActiveRow.Cells(4).Value = Integer.Parse(NorneMexMod.mybrw1)
                                            If GridKeluar.ActiveRow.Cells(4).Value > 0 Then
                                                GridKeluar.ActiveRow.Cells(18).Value = Integer.Parse(TBoxNo.Text.Trim)
                                            Else
                                                GridKeluar.ActiveRow.Cells(18).Value = 0
                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If
                            End If
                            z = GridKeluar.ActiveCell.Column.Index
                            If GridKeluar.ActiveRow.Index < GridKeluar.Rows.Count - 1 Then
                                GridKeluar.Rows(GridKeluar.ActiveRow.Index + 1).Activate()
                                GridKeluar.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            ElseIf GridKeluar.ActiveRow.Index = GridKeluar.Rows.Count - 1 Then
                                Dim DR1 As DataRow
                                DR1 = DTKeluar.NewRow()
                                DR1(0) = GridKeluar.ActiveRow.Cells(0).Value + 1
                                DR1(4) = 0 ' qty
                                DR1(8) = 1 'sisa qty pertama set 1 x
                                DTKeluar.Rows.Add(DR1)
                                GridKeluar.Refresh()
                                'SELECT FIRST ROW
                                GridKeluar.Rows(DTKeluar.Rows.Count - 1).Activate()
                                If GridKeluar.Rows.Count Mod 2 = 1 Then
                                    GridKeluar.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                    GridKeluar.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GridKeluar.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                                    GridKeluar.ActiveRow.Cells(14).Appearance.BackColor2 = Color.Gainsboro
                                End If
                                'SELECT COLUMN
                                GridKeluar.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                    End Select
                ' Down keeps the current column index z. On the last row it first adds a new
                ' numbered row, so Down never stops at the bottom.
                Case Keys.Down
                    Dim z As Integer
                    z = GridKeluar.ActiveCell.Column.Index
                    If GridKeluar.ActiveRow.Index = GridKeluar.Rows.Count - 1 Then
                        Dim DR1 As DataRow
                        DR1 = DTKeluar.NewRow()
                        DR1(0) = GridKeluar.ActiveRow.Cells(0).Value + 1
                        DR1(4) = 0 ' qty
                        DR1(8) = 1 'sisa qty pertama set 1 x
                        DTKeluar.Rows.Add(DR1)
                        GridKeluar.Refresh()
                        'SELECT FIRST ROW
                        GridKeluar.Rows(DTKeluar.Rows.Count - 1).Activate()
                        'SELECT COLUMN
                        GridKeluar.ActiveRow.Cells(z).Activate()
                        ' Here the styling is applied after the column is activated, but the
                        ' odd-count rule is the same as for Enter.
                        If GridKeluar.Rows.Count Mod 2 = 1 Then
                            GridKeluar.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            GridKeluar.ActiveRow.CellAppearance.BackColor2 = Color.White
                            GridKeluar.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                            GridKeluar.ActiveRow.Cells(14).Appearance.BackColor2 = Color.Gainsboro
                        End If
                        SendKeys.Send("{F2}")
                    ElseIf GridKeluar.ActiveRow.Index < GridKeluar.Rows.Count - 1 Then
                        ' Moving down within existing rows keeps the column and adds nothing.
                        GridKeluar.Rows(GridKeluar.ActiveRow.Index + 1).Activate()
                        'SELECT COLUMN
                        GridKeluar.ActiveRow.Cells(z).Activate()
                        SendKeys.Send("{F2}")
                    End If

                Case Keys.Up
                    Dim z As Integer
                    z = GridKeluar.ActiveCell.Column.Index
                    ' Up keeps the column too and does nothing on the first row.
                    If GridKeluar.ActiveRow.Index > 0 Then
                        GridKeluar.Rows(GridKeluar.ActiveRow.Index - 1).Activate()
                        'SELECT COLUMN
                        GridKeluar.ActiveRow.Cells(z).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Left
                    ' Left steps back one editable cell along the same route Enter takes. seri1
                    ' has no case here, so Left there does nothing.
                    Select Case GridKeluar.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            ' From the row number, Left goes to the product cell of the previous
                            ' row, not that row's last cell. On the first row it does nothing.
                            If GridKeluar.ActiveRow.Index > 0 Then
                                GridKeluar.Rows(GridKeluar.ActiveRow.Index - 1).Activate()
                                GridKeluar.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        Case "produk"
                            GridKeluar.ActiveRow.Cells(0).Activate()
                            SendKeys.Send("{F2}")
                        Case "colli"
                            GridKeluar.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "lokasi"
                            GridKeluar.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        ' Left from quantity returns to lokasi under RBtnJnsSin1 and to product
                        ' under RBtnJnsSin2, matching the cells Enter visited.
                        Case "quantity" 'non unique
                            If RBtnJnsSin1.Checked = True Then
                                GridKeluar.ActiveRow.Cells(3).Activate()
                            End If
                            If RBtnJnsSin2.Checked = True Then
                                GridKeluar.ActiveRow.Cells(1).Activate()
                            End If
                            SendKeys.Send("{F2}")

                        Case "jam" 'kebalik koding
                            GridKeluar.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        Case "noref"
                            ' Left from noref returns to cell 19, the cell that Enter on quantity
                            ' leads to under RBtnJnsSin2.
                            GridKeluar.ActiveRow.Cells(19).Activate()
                            SendKeys.Send("{F2}")
                    End Select
                ' F1 runs an FBrw lookup for the product, colli or lokasi column and writes its
                ' return value into the active cell. It then reads further results from the shared
                ' NorneMexMod fields set by that call.
                Case Keys.F1
                    Select Case GridKeluar.ActiveCell.Column.Index
                        Case 1 'produk
                            If RBtnJnsSin1.Checked = True Then
                                ' Under RBtnJnsSin1 the lookup key depends on StrTipe: 001 and 012
                                ' use podetail, 003, 005 and 007 use srndetail, and any other
                                ' value uses produk. RBtnJnsSin2 always uses produk.
                                Select Case StrTipe
                                    Case "001", "012"
                                        GridKeluar.ActiveCell.Value = FBrw("podetail", GridKeluar.ActiveCell.Text)
                                        ' A numeric mybrw3 goes to cell 11 as a decimal. Blank or
                                        ' non-numeric text leaves cell 11 untouched.
                                        If Not NorneMexMod.mybrw3.Trim = "" And IsNumeric(NorneMexMod.mybrw3) Then
                                            GridKeluar.ActiveRow.Cells(11).Value = CDec(NorneMexMod.mybrw3)
                                        End If
                                    Case "003", "005", "007"
                                        GridKeluar.ActiveCell.Value = FBrw("srndetail", GridKeluar.ActiveCell.Text)
                                        If Not NorneMexMod.mybrw3.Trim = "" And IsNumeric(NorneMexMod.mybrw3) Then
                                            GridKeluar.ActiveRow.Cells(11).Value = CDec(NorneMexMod.mybrw3)
                                            ' mybrw4 reaches cell 17 only when mybrw3 has passed
                                            ' the numeric test above.
                                            GridKeluar.ActiveRow.Cells(17).Value = CInt(NorneMexMod.mybrw4)
                                        End If
                                    Case Else
                                        GridKeluar.ActiveCell.Value = FBrw("produk", GridKeluar.ActiveCell.Text)
                                End Select
                            End If
                            If RBtnJnsSin2.Checked = True Then
                                GridKeluar.ActiveCell.Value = FBrw("produk", GridKeluar.ActiveCell.Text)
                            End If
                            ' Cell 5 takes mybrw2 after whichever product lookup ran, so it always
                            ' reflects the latest FBrw call.
                            GridKeluar.ActiveRow.Cells(5).Value = NorneMexMod.mybrw2
                        Case 2 'kolom
                            ' Here mybrw3 is converted with CDec without the IsNumeric test used
                            ' in the product branch. Non-numeric text therefore raises an
                            ' exception out of this handler.
                            GridKeluar.ActiveCell.Value = FBrw("colli", GridKeluar.ActiveCell.Text)
                            If Not NorneMexMod.mybrw3.Trim = "" Then
                                ' Colli and lokasi lookups prefill quantity only while cell 4 is
                                ' still 0, capping it by cell 11 when cell 11 is positive.
                                ' Example: mybrw3 of 8 gives 5 when cell 11 is 5, gives 8 when
                                ' cell 11 is 10, and gives 8 when cell 11 is 0.
                                If GridKeluar.ActiveRow.Cells(4).Value = 0 Then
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
                            End If
                            ' The colli lookup fills lokasi (cell 3) from mybrw2, and the lokasi
                            ' lookup below fills colli (cell 2). Each call thus completes the
                            ' other half of the pair.
                            GridKeluar.ActiveRow.Cells(3).Value = NorneMexMod.mybrw2
                        Case 3 'lokasi
                            ' Same prefill rule as colli, with the lookup keyed on lokasi.
                            GridKeluar.ActiveCell.Value = FBrw("lokasi", GridKeluar.ActiveCell.Text)
                            If Not NorneMexMod.mybrw3.Trim = "" Then
                                If GridKeluar.ActiveRow.Cells(4).Value = 0 Then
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
                            End If
                            GridKeluar.ActiveRow.Cells(2).Value = NorneMexMod.mybrw2
                    End Select
                Case Keys.F3
                    Select Case GridKeluar.ActiveCell.Column.Index
                        Case 1 'produk terakhir
                            ' F3 on the product column calls FBrw with stok and discards its
                            ' return value, so no cell changes. Other columns ignore F3.
                            FBrw("stok", GridKeluar.ActiveCell.Text)
                    End Select
                    Exit Sub
            End Select
        End If
    End Sub


End Class
