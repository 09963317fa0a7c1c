' Handles keyboard data entry in the Gridsa grid and change tracking in the GridTarik grid of
' FrmJualHarian. On key release, Gridsa moves the active cell along a fixed column order (no,
' produk, colli, lokasi, qty) and opens each target cell for editing. On the colli and lokasi
' columns it clears a row whose cells 1 to 3 match another row. Pressing Enter on qty or seri1 can
' ask for an approver, create the transaction number in TBoxNo, and open FrmNoSeri, then read the
' shared mybrw1 value. F1 on a new record runs FBrw, reads mybrw2 and mybrw3, fills quantity and
' location, and calls PValStok, while GridTarik edits flag the row and call PValStok1 for column
' 5.
Imports System.Data.SqlClient
Imports System.Data.DataSet
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Partial Public Class FrmJualHarian
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Branches are chosen by the lowercased Column.ToString of the active cell. The moves below
    ''' treat cell 0 as no, 1 as produk, 2 as colli, 3 as lokasi and 4 as qty, so reordering the
    ''' grid columns breaks navigation and the checks.
    ''' </summary>
    Private Sub Gridsa_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Gridsa.KeyUp
        ' Plain Delete and Backspace are ignored so that clearing a cell triggers no move or
        ' check. Without an active cell, every branch below would fail on ActiveCell.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(Gridsa.ActiveCell) Then Exit Sub
        Dim Chk As Boolean, skip As Boolean, Kurs As Boolean, strcol1 As String
        Dim strno1 As String, strloc1 As String, strprod1 As String, w1 As Integer, intxd As Integer
        Dim intx2 As Integer
        Select Case e.KeyCode
            ' Right behaves like Enter, except that the serial-number step in qty and seri1 runs
            ' only for Enter.
            Case Keys.Enter, Keys.Right
                Chk = False
                Select Case Gridsa.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        ' F2 is sent after each move so the newly active cell opens for editing.
                        ' SendKeys goes to whichever control has focus.
                        Gridsa.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "produk"
                        Gridsa.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "colli" 'colli
                        strno1 = Gridsa.ActiveRow.Cells(0).Text
                        skip = False
                        strcol1 = Gridsa.ActiveRow.Cells(1).Text
                        strprod1 = Gridsa.ActiveRow.Cells(2).Text
                        strloc1 = Gridsa.ActiveRow.Cells(3).Text

                        ' Another row is a duplicate when its cells 1, 2 and 3 all equal those of
                        ' the active row. The active row is skipped by comparing its 1-based
                        ' position with the text in cell 0. Example: the active row has "3" in
                        ' cell 0, and row 1 holds the same produk, colli and lokasi, so the
                        ' message names row 1.
                        For w1 = 0 To Gridsa.Rows.Count - 1
                            If Not (CStr(w1 + 1) = strno1) And strcol1 = Gridsa.Rows(w1).Cells(1).Text And _
                                strprod1 = Gridsa.Rows(w1).Cells(2).Text And _
                                strloc1 = Gridsa.Rows(w1).Cells(3).Text Then

                                skip = True
                                ' strno1 is reused here to hold the 1-based number of the first
                                ' matching row for the message.
                                strno1 = w1 + 1
                                Exit For
                            End If
                        Next
                        ' On a duplicate, the colli and lokasi cells are cleared and the cursor
                        ' does not move, so the user must enter them again.
                        If skip Then
                            Gridsa.ActiveCell.Value = ""
                            Gridsa.ActiveRow.Cells(3).Value = ""
                            MessageBox.Show("Produk duplikat dengan baris " & strno1)
                            Exit Sub
                        End If
                        Gridsa.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "lokasi" 'lokasi
                        strno1 = Gridsa.ActiveRow.Cells(0).Text
                        Kurs = False
                        ' The names strloc1 and strprod1 are swapped compared with the colli
                        ' branch, but the same cells 1 to 3 are compared. A duplicate clears both
                        ' colli and lokasi.
                        strcol1 = Gridsa.ActiveRow.Cells(1).Text
                        strloc1 = Gridsa.ActiveRow.Cells(2).Text
                        strprod1 = Gridsa.ActiveRow.Cells(3).Text
                        For w1 = 0 To Gridsa.Rows.Count - 1
                            If Not (CStr(w1 + 1) = strno1) And strcol1 = Gridsa.Rows(w1).Cells(1).Text And _
                                strloc1 = Gridsa.Rows(w1).Cells(2).Text And _
                                strprod1 = Gridsa.Rows(w1).Cells(3).Text Then

                                Kurs = True
                                strno1 = w1 + 1
                                Exit For
                            End If
                        Next
                        If Kurs Then
                            Gridsa.ActiveCell.Value = ""
                            Gridsa.ActiveRow.Cells(2).Value = ""
                            Gridsa.ActiveRow.Cells(3).Value = ""
                            MessageBox.Show("Produk duplikat dengan baris " & strno1)
                            Exit Sub
                        End If
                        Gridsa.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty"
                        ' Approval applies when cell 10 is 0 and the qty in cell 4 differs from a
                        ' positive value in cell 8. Example: cell 8 = 6 and qty typed as 4 needs
                        ' approval, while cell 8 = 0 skips the check. With intappv = 1 the current
                        ' user is recorded in cell 12 at once.
                        If Gridsa.ActiveRow.Cells(10).Value = 0 AndAlso (Gridsa.ActiveRow.Cells(4).Value <> Gridsa.ActiveRow.Cells(8).Value And Gridsa.ActiveRow.Cells(8).Value > 0) Then
                            If intappv = 1 Then
                                Gridsa.ActiveRow.Cells(12).Value = strusr
                            Else
                                ' FrmLoginS is opened for module "sinjual", and strusrapprove is
                                ' read after the dialog closes.
                                Dim ofrmlg As New FrmLoginS
                                ofrmlg.strkdmdl = "sinjual"
                                ofrmlg.ShowDialog()
                                If strusrapprove.Trim = "" Then
                                    ' With no approver, qty goes back to the value in cell 8.
                                    Gridsa.ActiveRow.Cells(4).Value = Gridsa.ActiveRow.Cells(8).Value
                                    MessageBox.Show("Jumlah tidak dapat diganti")
                                Else
                                    Gridsa.ActiveRow.Cells(12).Value = strusrapprove
                                End If
                            End If
                        End If
                        If e.KeyCode = Keys.Enter Then
                            ' Serial numbers are handled only for rows whose cell 14 is "1". A
                            ' location is required first because it is passed to FrmNoSeri.
                            If Gridsa.ActiveRow.Cells(14).Text.Trim = "1" Then
                                If Gridsa.ActiveRow.Cells(3).Text.Trim = "" Then
                                    MessageBox.Show("Lokasi tidak boleh kosong")
                                    Exit Sub
                                End If
                                Dim otradc As New ObteNiaTra
                                Dim myno As Integer
                                ' When TBoxNo is empty, a number is generated from strgbra and
                                ' strformcode and written back, so later rows of the same document
                                ' reuse it. The Integer.Parse below needs TBoxNo to hold an
                                ' integer.
                                If TBoxNo.Text.Trim = "" Then
                                    'newtransaction
                                    myno = otradc.F_Generate(strgbra, strformcode)
                                    TBoxNo.Text = myno
                                End If
                                Dim strx As String
                                Dim oFrmNoS As New FrmNoSeri
                                strx = ""
                                oFrmNoS.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                                oFrmNoS.strformcode = strformcode
                                ' FrmNoSeri gets cell 2 as strcol, cell 5 as strprod and cell 3 as
                                ' strloc. The "o" fields repeat the same values, with type "001"
                                ' and an empty po.
                                oFrmNoS.strcol = Gridsa.ActiveRow.Cells(2).Text
                                oFrmNoS.strprod = Gridsa.ActiveRow.Cells(5).Text
                                oFrmNoS.strloc = Gridsa.ActiveRow.Cells(3).Text
                                '-----------------------------------------
                                oFrmNoS.strtipe = "001"
                                oFrmNoS.strpo = ""
                                oFrmNoS.stroformcode = strformcode
                                oFrmNoS.strocol = Gridsa.ActiveRow.Cells(2).Text
                                oFrmNoS.stroprod = Gridsa.ActiveRow.Cells(5).Text
                                oFrmNoS.stroloc = Gridsa.ActiveRow.Cells(3).Text
                                ' LblTot3 shows qty minus cell 8 when cell 10 is 0; for example,
                                ' qty 10 with cell 8 = 6 shows 4. Otherwise it shows the full qty.
                                If Gridsa.ActiveRow.Cells(10).Value = 0 Then
                                    oFrmNoS.LblTot3.Text = Gridsa.ActiveRow.Cells(4).Value - Gridsa.ActiveRow.Cells(8).Value
                                Else
                                    oFrmNoS.LblTot3.Text = Gridsa.ActiveRow.Cells(4).Value
                                End If
                                ' mybrw1 is reset to "0" so a dialog that sets nothing leaves qty
                                ' unchanged. After the dialog closes, a positive mybrw1 replaces
                                ' qty and stamps the transaction number into cell 16. The empty
                                ' Catch ignores any parse failure.
                                mybrw1 = "0"
                                oFrmNoS.ShowDialog()
                                Try
                                    If Integer.Parse(mybrw1) > 0 Then
                                        Gridsa.ActiveRow.Cells(4).Value = Integer.Parse(mybrw1)
                                        If Gridsa.ActiveRow.Cells(4).Value > 0 Then
                                            Gridsa.ActiveRow.Cells(16).Value = Integer.Parse(TBoxNo.Text.Trim)
                                        Else
                                            Gridsa.ActiveRow.Cells(16).Value = 0
                                        End If
                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                        ' After the qty step, the cursor moves to the colli cell of the next row.
                        ' On the last row it stays where it is.
                        intxd = Gridsa.ActiveCell.Column.Index
                        If Gridsa.ActiveRow.Index < Gridsa.Rows.Count - 1 Then
                            Gridsa.Rows(Gridsa.ActiveRow.Index + 1).Activate()
                            Gridsa.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    ' seri1 repeats qty's serial-number step without the approval check, then
                    ' moves to the next row's colli cell in the same way.
                    Case "seri1"
                        If e.KeyCode = Keys.Enter Then
                            If Gridsa.ActiveRow.Cells(14).Text.Trim = "1" Then
                                If Gridsa.ActiveRow.Cells(3).Text.Trim = "" Then
                                    MessageBox.Show("Lokasi tidak boleh kosong")
                                    Exit Sub
                                End If
                                Dim otradc As New ObteNiaTra
                                Dim myno As Integer
                                If TBoxNo.Text.Trim = "" Then
                                    'newtransaction
                                    myno = otradc.F_Generate(strgbra, strformcode)
                                    TBoxNo.Text = myno
                                End If
                                Dim strx As String
                                Dim oFrmNoS As New FrmNoSeri
                                strx = ""
                                oFrmNoS.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                                oFrmNoS.strformcode = strformcode
                                oFrmNoS.strcol = Gridsa.ActiveRow.Cells(2).Text
                                oFrmNoS.strprod = Gridsa.ActiveRow.Cells(5).Text
                                oFrmNoS.strloc = Gridsa.ActiveRow.Cells(3).Text
                                '-----------------------------------------
                                oFrmNoS.strtipe = "001"
                                oFrmNoS.strpo = ""
                                oFrmNoS.stroformcode = strformcode
                                oFrmNoS.strocol = Gridsa.ActiveRow.Cells(2).Text
                                oFrmNoS.stroprod = Gridsa.ActiveRow.Cells(5).Text
                                oFrmNoS.stroloc = Gridsa.ActiveRow.Cells(3).Text
                                If Gridsa.ActiveRow.Cells(10).Value = 0 Then
                                    oFrmNoS.LblTot3.Text = Gridsa.ActiveRow.Cells(4).Value - Gridsa.ActiveRow.Cells(8).Value
                                Else
                                    oFrmNoS.LblTot3.Text = Gridsa.ActiveRow.Cells(4).Value
                                End If
                                mybrw1 = "0"
                                oFrmNoS.ShowDialog()
                                Try
                                    If Integer.Parse(mybrw1) > 0 Then
                                        Gridsa.ActiveRow.Cells(4).Value = Integer.Parse(mybrw1)
                                        If Gridsa.ActiveRow.Cells(4).Value > 0 Then
                                            Gridsa.ActiveRow.Cells(16).Value = Integer.Parse(TBoxNo.Text.Trim)
                                        Else
                                            Gridsa.ActiveRow.Cells(16).Value = 0
                                        End If
                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                        intxd = Gridsa.ActiveCell.Column.Index
                        If Gridsa.ActiveRow.Index < Gridsa.Rows.Count - 1 Then
                            Gridsa.Rows(Gridsa.ActiveRow.Index + 1).Activate()
                            Gridsa.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        End If
                End Select
            ' Down and Up keep the column index and move one row. They do nothing at the last or
            ' first row.
            Case Keys.Down
                intxd = Gridsa.ActiveCell.Column.Index
                If Gridsa.ActiveRow.Index < Gridsa.Rows.Count - 1 Then
                    Gridsa.Rows(Gridsa.ActiveRow.Index + 1).Activate()
                    Gridsa.ActiveRow.Cells(intxd).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                intx2 = Gridsa.ActiveCell.Column.Index
                If Gridsa.ActiveRow.Index > 0 Then
                    Gridsa.Rows(Gridsa.ActiveRow.Index - 1).Activate()
                    Gridsa.ActiveRow.Cells(intx2).Activate()
                    SendKeys.Send("{F2}")
                End If
            ' Left steps back one column. From "no" it moves to the produk cell of the previous
            ' row, and it does nothing on the first row.
            Case Keys.Left
                Select Case Gridsa.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        If Gridsa.ActiveRow.Index > 0 Then
                            Gridsa.Rows(Gridsa.ActiveRow.Index - 1).Activate()
                            Gridsa.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "produk"
                        Gridsa.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "colli"
                        Gridsa.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "lokasi"
                        Gridsa.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty"
                        Gridsa.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                End Select
            Case Keys.F1
                ' The F1 lookup runs only while boobaru is set. It handles the colli column (index
                ' 2) and the lokasi column (index 3).
                If boobaru Then
                    Select Case Gridsa.ActiveCell.Column.Index
                        Case 2
                            ' The FBrw result for "colli" goes into the active cell, and the
                            ' shared mybrw3 and mybrw2 are read after the call.
                            Gridsa.ActiveCell.Value = FBrw("colli", Gridsa.ActiveCell.Text)
                            If Not mybrw3.Trim = "" Then
                                ' qty is filled only while it is still 0. When cell 11 is
                                ' positive, qty becomes the smaller of cell 11 and mybrw3; for
                                ' example, cell 11 = 5 with mybrw3 "8" gives 5, and with "3" gives
                                ' 3. Otherwise mybrw3 is used as it is.
                                If Gridsa.ActiveRow.Cells(4).Value = 0 Then
                                    If Gridsa.ActiveRow.Cells(11).Value > 0 Then
                                        If Gridsa.ActiveRow.Cells(11).Value >= CDec(mybrw3) Then
                                            Gridsa.ActiveRow.Cells(4).Value = CDec(mybrw3)
                                        Else
                                            Gridsa.ActiveRow.Cells(4).Value = Gridsa.ActiveRow.Cells(11).Value
                                        End If
                                    Else
                                        Gridsa.ActiveRow.Cells(4).Value = CDec(mybrw3)
                                    End If
                                End If
                            End If
                            ' mybrw2 goes into this row's lokasi and into every row whose lokasi
                            ' is empty, before PValStok runs on the filled grid.
                            Gridsa.ActiveRow.Cells(3).Value = mybrw2
                            ' intXD is the same variable as intxd because Visual Basic names are
                            ' not case-sensitive.
                            For intXD = 0 To Gridsa.Rows.Count - 1
                                If Gridsa.Rows(intXD).Cells(3).Value = "" Then
                                    Gridsa.Rows(intXD).Cells(3).Value = mybrw2
                                End If
                            Next
                            PValStok()
                        Case 3
                            Gridsa.ActiveCell.Value = FBrw("lokasi", Gridsa.ActiveCell.Text)
                            ' For the lokasi lookup, the chosen value is kept in strP. The
                            ' quantity rule matches the colli case, mybrw2 goes into colli (cell
                            ' 2), and strP fills every empty lokasi.
                            Dim strP As String = Gridsa.ActiveCell.Value
                            If Not mybrw3.Trim = "" Then
                                If Gridsa.ActiveRow.Cells(4).Value = 0 Then
                                    If Gridsa.ActiveRow.Cells(11).Value > 0 Then
                                        If Gridsa.ActiveRow.Cells(11).Value >= CDec(mybrw3) Then
                                            Gridsa.ActiveRow.Cells(4).Value = CDec(mybrw3)
                                        Else
                                            Gridsa.ActiveRow.Cells(4).Value = Gridsa.ActiveRow.Cells(11).Value
                                        End If
                                    Else
                                        Gridsa.ActiveRow.Cells(4).Value = CDec(mybrw3)
                                    End If
                                End If
                            End If
                            Gridsa.ActiveRow.Cells(2).Value = mybrw2
                            For intXD = 0 To Gridsa.Rows.Count - 1
                                If Gridsa.Rows(intXD).Cells(3).Value = "" Then
                                    Gridsa.Rows(intXD).Cells(3).Value = strP
                                End If
                            Next
                            PValStok()
                    End Select
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This acts only when the cell's data changed and OldStrdst is not "006". With intEdit = 1,
    ''' the first change to a row sets its cell 10 to 1 and enables toolbar tool 1, and the check
    ''' against 1 keeps later changes from repeating this. Changes in column 5 call PValStok1.
    ''' </summary>
    Private Sub GridTarik_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridTarik.CellChange
        If e.Cell.DataChanged And Not OldStrdst = "006" Then
            If intEdit = 1 And GridTarik.ActiveRow.Cells(10).Value <> 1 Then
                GridTarik.ActiveRow.Cells(10).Value = 1
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
            If e.Cell.Column.Index = 5 Then
                PValStok1()
            End If
        End If
    End Sub
End Class
