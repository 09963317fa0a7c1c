' Handles keyboard navigation, duplicate checking, quantity approval and lookup filling for two
' Infragistics grids. GridMinta2's KeyUp handler moves the active cell between columns and rows by
' key. It rejects a row whose cells 1 to 3 repeat another row, and asks for approval when qty
' (cell 4) departs from cell 6. For rows flagged in cell 11 it opens the FrmNoSeri dialog. F1 on
' GridMinta2 and opening CMnProduk on Gridsa both run FBrw for the active column and spread the
' value it returns, plus the shared fields mybrw2 and mybrw3, into the row and into empty lokasi
' cells.
Imports System
Imports System.Data.DataSet
Imports System.Data.SqlClient.SqlDataReader
Imports System.Data.Odbc
Partial Public Class FrmJualHarian
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on key release, so the grid has already handled the key. Each branch looks up the
    ''' active cell's column key (lower-cased) or its index, then activates another cell. Cells are
    ''' addressed by position, and the Left-arrow mapping shows the order: 0 no, 1 produk, 2 colli,
    ''' 3 lokasi, 4 qty.
    ''' </summary>
    Private Sub GridMinta2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridMinta2.KeyUp
        ' Delete and Backspace only edit text, so returning here keeps them from triggering any
        ' navigation. KeyData carries modifiers, so Shift+Delete is not caught here, but no branch
        ' below handles Delete anyway.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Then
            Return
        End If
        ' Every branch reads ActiveCell or ActiveRow, so without an active cell there is nothing
        ' to do.
        If IsNothing(GridMinta2.ActiveCell) Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                Dim urutan As Boolean = False
                ' Enter and Right both advance. The no column goes to produk and produk goes to
                ' colli; colli and lokasi advance only after passing the duplicate check.
                Select Case GridMinta2.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        CType(GridMinta2.ActiveRow.Cells(1), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                        SendKeys.Send("{F2}")
                    Case "produk"
                        CType(GridMinta2.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                        SendKeys.Send("{F2}")
                    Case "colli"
                        ' Cell 0 holds the row's displayed number. The scan compares it with each
                        ' row's 1-based position to skip the active row itself. Example: the
                        ' active row shows '3' and row index 0 has the same colli, produk and
                        ' lokasi text. Index 2 is skipped, index 0 matches, nocari becomes '1' and
                        ' the message names row 1.
                        Dim nocari As String = CType(GridMinta2.ActiveRow.Cells(0), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                        Dim bolAda As Boolean = False
                        Dim coli1 As String = CType(GridMinta2.ActiveRow.Cells(1), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                        Dim prdk1 As String = CType(GridMinta2.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                        Dim loks1 As String = CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                        Dim i As Integer
                        For i = 0 To GridMinta2.Rows.Count - 1
                            ' All three cells 1, 2 and 3 must match as text. The first match ends
                            ' the scan, so only the lowest matching row is reported.
                            If (CStr(i + 1) <> nocari) And (coli1 = GridMinta2.Rows(i).Cells(1).Text) And (prdk1 = GridMinta2.Rows(i).Cells(2).Text) And (loks1 = GridMinta2.Rows(i).Cells(3).Text) Then
                                bolAda = True
                                nocari = CStr(i + 1)
                                Exit For
                            End If
                        Next
                        ' On a duplicate, colli and lokasi are blanked so the row cannot stay a
                        ' duplicate, and the cursor stays put; otherwise editing moves on to
                        ' lokasi.
                        If bolAda Then
                            GridMinta2.ActiveCell.Value = ""
                            CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = ""
                            MessageBox.Show("Produk duplikat dengan baris " & nocari)
                            Exit Sub
                        Else
                            CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "lokasi"
                        ' Same scan as the colli branch, run again once lokasi is filled in, so a
                        ' duplicate that needs the lokasi value to be complete is caught here.
                        Dim nocari As String = CType(GridMinta2.ActiveRow.Cells(0), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                        Dim bolAda As Boolean = False
                        Dim coli1 As String = CType(GridMinta2.ActiveRow.Cells(1), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                        Dim prdk1 As String = CType(GridMinta2.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                        Dim loks1 As String = CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                        Dim i As Integer
                        For i = 0 To GridMinta2.Rows.Count - 1
                            If (CStr(i + 1) <> nocari) And (coli1 = GridMinta2.Rows(i).Cells(1).Text) And (prdk1 = GridMinta2.Rows(i).Cells(2).Text) And (loks1 = GridMinta2.Rows(i).Cells(3).Text) Then
                                bolAda = True
                                nocari = CStr(i + 1)
                                Exit For
                            End If
                        Next
                        ' Here the active cell is lokasi (cell 3), so cells 2 and 3 are both
                        ' cleared; without a duplicate, editing moves on to qty (cell 4).
                        If bolAda Then
                            GridMinta2.ActiveCell.Value = ""
                            CType(GridMinta2.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = ""
                            CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = ""
                            MessageBox.Show("Produk duplikat dengan baris " & nocari)
                            Exit Sub
                        Else
                            CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "qty"
                        ' Approval is needed only when qty (cell 4) differs from cell 6 and cell 6
                        ' is positive; with cell 6 at 0, any quantity passes without approval.
                        ' Both cells are compared as late-bound objects, so they must hold
                        ' comparable numeric values.
                        If (CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value <> CType(GridMinta2.ActiveRow.Cells(6), Infragistics.Win.UltraWinGrid.UltraGridCell).Value) And CType(GridMinta2.ActiveRow.Cells(6), Infragistics.Win.UltraWinGrid.UltraGridCell).Value > 0 Then
                            ' When intappv is 1, the current user strusr is written into cell 9 as
                            ' the approver, with no prompt.
                            If intappv = 1 Then
                                CType(GridMinta2.ActiveRow.Cells(9), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = strusr
                            Else
                                ' Otherwise FrmLoginS runs modally with strkdmdl 'sinjual'. The
                                ' outcome is read from the shared strusrapprove field once the
                                ' dialog closes, and a blank value counts as refusal.
                                Dim sfrm As New FrmLoginS
                                sfrm.strkdmdl = "sinjual"
                                sfrm.ShowDialog()
                                If strusrapprove.Trim = "" Then
                                    ' Refusal restores qty to the value in cell 6, so the row
                                    ' cannot keep an unapproved change.
                                    CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = CType(GridMinta2.ActiveRow.Cells(6), Infragistics.Win.UltraWinGrid.UltraGridCell).Value
                                    MessageBox.Show("Jumlah tidak dapat diganti")
                                Else
                                    CType(GridMinta2.ActiveRow.Cells(9), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = strusrapprove
                                End If
                            End If
                        End If
                        ' Only Enter, not Right, opens FrmNoSeri, and only for rows whose cell 11
                        ' text is '1'.
                        If e.KeyCode = Keys.Enter Then
                            If CType(GridMinta2.ActiveRow.Cells(11), Infragistics.Win.UltraWinGrid.UltraGridCell).Text.Trim = "1" Then
                                ' The dialog is given the lokasi value, so lokasi must be filled
                                ' before it can open.
                                If CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Text.Trim = "" Then
                                    MessageBox.Show("Lokasi tidak boleh kosong")
                                    Exit Sub
                                Else
                                    Dim mycls As New ObteNiaTra
                                    Dim tnos As Integer
                                    ' A number is generated through F_Generate with strgbra and
                                    ' strformcode only while TBoxNo is blank. It is then kept in
                                    ' TBoxNo, so later rows reuse it instead of generating
                                    ' another.
                                    If TBoxNo.Text.Trim = "" Then
                                        tnos = mycls.F_Generate(strgbra, strformcode)
                                        TBoxNo.Text = tnos
                                    End If
                                    Dim sfrm2 As New FrmNoSeri()
                                    Dim strmsg As String
                                    strmsg = ""
                                    sfrm2.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                                    sfrm2.strformcode = strformcode
                                    sfrm2.strcol = CType(GridMinta2.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                                    sfrm2.strprod = CType(GridMinta2.ActiveRow.Cells(5), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                                    sfrm2.strloc = CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                                    sfrm2.strtipe = "004"
                                    sfrm2.strpo = ""
                                    sfrm2.stroformcode = strformcode
                                    sfrm2.strocol = CType(GridMinta2.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                                    sfrm2.stroprod = CType(GridMinta2.ActiveRow.Cells(5), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                                    sfrm2.stroloc = CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                                    ' LblTot3 shows cell 4 minus cell 6; with qty 10 and cell 6 at
                                    ' 4, it shows 6.
                                    sfrm2.LblTot3.Text = CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value - CType(GridMinta2.ActiveRow.Cells(6), Infragistics.Win.UltraWinGrid.UltraGridCell).Value
                                    ' mybrw1 is reset before the dialog so a value left from an
                                    ' earlier call cannot be applied; if it is still '0'
                                    ' afterwards, the row is not changed.
                                    mybrw1 = "0"
                                    sfrm2.ShowDialog()
                                    ' Integer.Parse throws on blank or non-numeric mybrw1 or
                                    ' TBoxNo text, and the empty Catch then leaves the row as it
                                    ' was.
                                    Try
                                        If Integer.Parse(mybrw1) > 0 Then
                                            ' A positive result replaces qty, and cell 13 records
                                            ' the number held in TBoxNo.
                                            CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = Integer.Parse(mybrw1)

                                            If CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value > 0 Then
                                                CType(GridMinta2.ActiveRow.Cells(13), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = Integer.Parse(TBoxNo.Text.Trim)
                                            Else
                                                CType(GridMinta2.ActiveRow.Cells(13), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = 0
                                            End If

                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If
                            End If
                        End If
                        ' After Enter or Right in qty, the cursor moves to the colli cell of the
                        ' next row and editing starts there; on the last row the cursor stays
                        ' where it is.
                        Dim kolom2 As Integer = GridMinta2.ActiveCell.Column.Index
                        If GridMinta2.ActiveRow.Index < GridMinta2.Rows.Count - 1 Then
                            GridMinta2.Rows(GridMinta2.ActiveRow.Index + 1).Activate()
                            CType(GridMinta2.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    ' seri1 repeats the qty branch's FrmNoSeri step without the approval check,
                    ' then advances to the next row's colli the same way.
                    Case "seri1"
                        If e.KeyCode = Keys.Enter Then
                            If CType(GridMinta2.ActiveRow.Cells(11), Infragistics.Win.UltraWinGrid.UltraGridCell).Text.Trim = "1" Then
                                If CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Text.Trim = "" Then
                                    MessageBox.Show("Lokasi tidak boleh kosong")
                                    Exit Sub
                                Else
                                    Dim mycls As New ObteNiaTra
                                    Dim tnos As Integer
                                    If TBoxNo.Text.Trim = "" Then
                                        tnos = mycls.F_Generate(strgbra, strformcode)
                                        TBoxNo.Text = tnos
                                    End If
                                    Dim sfrm2 As New FrmNoSeri()
                                    Dim strmsg As String
                                    strmsg = ""
                                    sfrm2.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                                    sfrm2.strformcode = strformcode
                                    sfrm2.strcol = CType(GridMinta2.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                                    sfrm2.strprod = CType(GridMinta2.ActiveRow.Cells(5), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                                    sfrm2.strloc = CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                                    sfrm2.strtipe = "004"
                                    sfrm2.strpo = ""
                                    sfrm2.stroformcode = strformcode
                                    sfrm2.strocol = CType(GridMinta2.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                                    sfrm2.stroprod = CType(GridMinta2.ActiveRow.Cells(5), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                                    sfrm2.stroloc = CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Text
                                    sfrm2.LblTot3.Text = CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value - CType(GridMinta2.ActiveRow.Cells(6), Infragistics.Win.UltraWinGrid.UltraGridCell).Value
                                    mybrw1 = "0"
                                    sfrm2.ShowDialog()
                                    Try
                                        If Integer.Parse(mybrw1) > 0 Then
                                            CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = Integer.Parse(mybrw1)

                                            If CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value > 0 Then
                                                CType(GridMinta2.ActiveRow.Cells(13), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = Integer.Parse(TBoxNo.Text.Trim)
                                            Else
                                                CType(GridMinta2.ActiveRow.Cells(13), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = 0
                                            End If

                                        End If
                                    Catch ex As Exception

                                    End Try

                                End If
                            End If
                        End If
                        Dim kolom2 As Integer = GridMinta2.ActiveCell.Column.Index
                        If GridMinta2.ActiveRow.Index < GridMinta2.Rows.Count - 1 Then
                            GridMinta2.Rows(GridMinta2.ActiveRow.Index + 1).Activate()
                            CType(GridMinta2.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                            SendKeys.Send("{F2}")
                        End If
                End Select
            ' Down and Up keep the column index and move one row, stopping at the last and first
            ' rows.
            Case Keys.Down
                Dim kolom2 As Integer = GridMinta2.ActiveCell.Column.Index
                If GridMinta2.ActiveRow.Index < GridMinta2.Rows.Count - 1 Then
                    GridMinta2.Rows(GridMinta2.ActiveRow.Index + 1).Activate()
                    CType(GridMinta2.ActiveRow.Cells(kolom2), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                Dim kolom2 As Integer = GridMinta2.ActiveCell.Column.Index
                If GridMinta2.ActiveRow.Index > 0 Then
                    GridMinta2.Rows(GridMinta2.ActiveRow.Index - 1).Activate()
                    CType(GridMinta2.ActiveRow.Cells(kolom2), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                    SendKeys.Send("{F2}")
                End If
            ' Left steps back one column. From no it wraps to produk of the previous row, and in
            ' columns not listed here, such as seri1, it does nothing.
            Case Keys.Left
                Select Case GridMinta2.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        If GridMinta2.ActiveRow.Index > 0 Then
                            GridMinta2.Rows(GridMinta2.ActiveRow.Index - 1).Activate()
                            CType(GridMinta2.ActiveRow.Cells(1), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "produk"
                        CType(GridMinta2.ActiveRow.Cells(0), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                        SendKeys.Send("{F2}")
                    Case "colli"
                        CType(GridMinta2.ActiveRow.Cells(1), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                        SendKeys.Send("{F2}")
                    Case "lokasi"
                        CType(GridMinta2.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty"
                        CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Activate()
                        SendKeys.Send("{F2}")
                End Select
            Case Keys.F1

                ' F1 lookup works only while cell 7 is 0. FBrw's result replaces the active cell,
                ' and the fields mybrw2 and mybrw3 are read right after that call.
                If CType(GridMinta2.ActiveRow.Cells(7), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = 0 Then
                    Select Case GridMinta2.ActiveCell.Column.Index
                        Case 2
                            GridMinta2.ActiveCell.Value = FBrw("colli", GridMinta2.ActiveCell.Text)
                            ' mybrw3 fills qty only while qty is still 0, so a quantity the user
                            ' already typed is kept.
                            If mybrw3.Trim <> "" Then
                                If CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = 0 Then
                                    CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = CDec(mybrw3)
                                End If
                            End If
                            ' The active row's lokasi takes mybrw2, and every row whose lokasi is
                            ' still empty gets the same value, so one lookup fills all unfilled
                            ' rows.
                            CType(GridMinta2.ActiveRow.Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = mybrw2
                            For i As Integer = 0 To GridMinta2.Rows.Count - 1
                                If CType(GridMinta2.Rows(i).Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = "" Then
                                    CType(GridMinta2.Rows(i).Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = mybrw2
                                End If
                            Next
                            ' PValStok2 runs after the cells are updated, so it sees the new
                            ' values.
                            PValStok2()
                        Case 3
                            GridMinta2.ActiveCell.Value = FBrw("lokasi", GridMinta2.ActiveCell.Text)
                            ' The value FBrw put into the lokasi cell is kept to copy into other
                            ' rows' empty lokasi cells, while mybrw2 goes into colli.
                            Dim icol As String = CType(GridMinta2.ActiveCell.Value, String)
                            If mybrw3.Trim <> "" Then
                                If CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = 0 Then
                                    CType(GridMinta2.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = CDec(mybrw3)
                                End If
                            End If
                            CType(GridMinta2.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = mybrw2
                            For i As Integer = 0 To GridMinta2.Rows.Count - 1
                                If CType(GridMinta2.Rows(i).Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = "" Then
                                    CType(GridMinta2.Rows(i).Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = icol
                                End If
                            Next
                            PValStok2()
                    End Select
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs before CMnProduk appears and fills Gridsa only when the grid has rows and boobaru is
    ''' true. The menu still opens, because e.Cancel is never set here.
    ''' </summary>
    Private Sub CMnProduk_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CMnProduk.Opening
        If Gridsa.Rows.Count > 0 And boobaru Then

            ' Any exception, such as a missing active cell or a non-numeric mybrw3 in CDec, is
            ' swallowed, so a failed lookup can leave the row partly updated without notice.
            Try

                Select Case Gridsa.ActiveCell.Column.Index
                    Case 2
                        Gridsa.ActiveCell.Value = FBrw("colli", Gridsa.ActiveCell.Text)

                        If mybrw3.Trim <> "" Then
                            If CType(Gridsa.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = 0 Then
                                ' When cell 11 is positive it caps the quantity, and qty becomes
                                ' the smaller of cell 11 and mybrw3. With cell 11 at 5 and mybrw3
                                ' at 8, qty becomes 5; with cell 11 at 10 it becomes 8; with cell
                                ' 11 at 0 there is no cap and qty becomes 8.
                                If CType(Gridsa.ActiveRow.Cells(11), Infragistics.Win.UltraWinGrid.UltraGridCell).Value > 0 Then
                                    If CType(Gridsa.ActiveRow.Cells(11), Infragistics.Win.UltraWinGrid.UltraGridCell).Value >= CDec(mybrw3) Then
                                        CType(Gridsa.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = CDec(mybrw3)
                                    Else
                                        CType(Gridsa.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = CType(Gridsa.ActiveRow.Cells(11), Infragistics.Win.UltraWinGrid.UltraGridCell).Value
                                    End If
                                Else
                                    CType(Gridsa.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = CDec(mybrw3)
                                End If
                            End If
                        End If
                        ' Column 2 sets only colli and qty; unlike column 3, it copies nothing
                        ' into the lokasi cells of other rows.
                        PValStok()
                    Case 3
                        Dim kdb As String = ""
                        Gridsa.ActiveCell.Value = FBrw("lokasi", Gridsa.ActiveCell.Text)
                        ' kdb keeps the looked-up lokasi so it can be copied into every Gridsa row
                        ' whose lokasi is empty, after mybrw2 goes into colli.
                        kdb = CType(Gridsa.ActiveCell.Value, String)
                        If mybrw3.Trim <> "" Then
                            If CType(Gridsa.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = 0 Then
                                If CType(Gridsa.ActiveRow.Cells(11), Infragistics.Win.UltraWinGrid.UltraGridCell).Value > 0 Then
                                    If CType(Gridsa.ActiveRow.Cells(11), Infragistics.Win.UltraWinGrid.UltraGridCell).Value >= CDec(mybrw3) Then
                                        CType(Gridsa.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = CDec(mybrw3)
                                    Else
                                        CType(Gridsa.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = CType(Gridsa.ActiveRow.Cells(11), Infragistics.Win.UltraWinGrid.UltraGridCell).Value
                                    End If
                                Else
                                    CType(Gridsa.ActiveRow.Cells(4), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = CDec(mybrw3)
                                End If
                            End If
                        End If
                        CType(Gridsa.ActiveRow.Cells(2), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = mybrw2
                        For i As Integer = 0 To Gridsa.Rows.Count - 1
                            If CType(Gridsa.Rows(i).Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = "" Then
                                CType(Gridsa.Rows(i).Cells(3), Infragistics.Win.UltraWinGrid.UltraGridCell).Value = kdb
                            End If
                        Next
                        ' PValStok runs last, so it sees the updated Gridsa cells.
                        PValStok()
                End Select

            Catch ex As Exception

            End Try
        End If
    End Sub


End Class
