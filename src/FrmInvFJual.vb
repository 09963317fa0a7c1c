' Event handlers for the invoice form's grids. When the empty GridInv is clicked, a first row with
' default values is added to DTINV and editing starts on it. When the CMnProduk menu opens, the
' active cell of the grid on the current tab is filled from FBrw. What FBrw does is chosen by the
' column and by StrTipe, and mybrw2 and mybrw3 are read back after each call. Before a list drops
' down in GridInvS, the handler either cancels it or calls P_msisdn. For column 3, it may also
' preselect a row in CboSMsisdn2.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The handler only acts when GridInv has no rows, so it seeds at most one row and later clicks
    ''' do nothing.
    ''' </summary>
    Private Sub GridInv_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridInv.MouseClick
        With GridInv
            If .Rows.Count = 0 Then
                ' Columns 0 and 13 get 1 and the numeric columns get 0. Columns 5, 11 and 18 are
                ' compared with numbers in CMnProduk_Opening, so they start with a number to
                ' compare.
                Dim srow As Data.DataRow = DTINV.NewRow
                srow(0) = 1
                srow(4) = 0
                srow(5) = 0
                srow(7) = 0
                srow(8) = 0
                srow(9) = 0
                srow(11) = 0
                srow(12) = 0
                srow(18) = 0
                srow(22) = 0
                srow(23) = 0
                srow(24) = 0
                srow(13) = 1
                DTINV.Rows.Add(srow)
                ' After Refresh the grid shows the row just added to DTINV, so Rows(0) can be
                ' activated.
                .Refresh()
                .Rows(0).Activate()
                ' Column 1 is the cell that CMnProduk_Opening fills with a product lookup.
                .ActiveRow.Cells(1).Activate()
                ' Rows.Count is 1 at this point, so this odd-row styling always runs on this path.
                If .Rows.Count Mod 2 = 1 Then
                    .ActiveRow.CellAppearance.BackColor = Color.Khaki
                    .ActiveRow.CellAppearance.BackColor2 = Color.White
                    .ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    .ActiveRow.Cells(6).Appearance.BackColor2 = Color.Gainsboro
                    .ActiveRow.Cells(9).Appearance.BackColor2 = Color.Gainsboro
                    .ActiveRow.Cells(18).Appearance.BackColor2 = Color.Gainsboro
                End If
                ' F2 goes to the focused control, which puts the active cell into edit mode.
                Dim input As String = "{F2}"
                SendKeys.Send(input)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Tab 0 works on GridInv and tab 2 works on GridInvSU. Other tabs do nothing.
    ''' </summary>
    Private Sub CMnProduk_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CMnProduk.Opening
        With TabCtl
            Select Case .ActiveTab.Index
                Case 0
                    If GridInv.Rows.Count > 0 Then
                        Try
                            ' If no cell is active, an exception is raised and the Catch takes it,
                            ' so the menu still opens with no change.
                            Select Case GridInv.ActiveCell.Column.Index
                                Case 1
                                    ' These are string ranges, so "009" matches "007" To "011".
                                    ' "012" is not in either case and goes to "produk".
                                    Select Case StrTipe
                                        Case "006"
                                            GridInv.ActiveCell.Value = FBrw("inpdetail", GridInv.ActiveCell.Text)
                                        Case "007" To "011", "013"
                                            GridInv.ActiveCell.Value = FBrw("sindetail", GridInv.ActiveCell.Text)
                                        Case Else
                                            GridInv.ActiveCell.Value = FBrw("produk", GridInv.ActiveCell.Text)
                                    End Select
                                    ' Column 10 takes mybrw2 after the lookup. F_Harga later
                                    ' prices from column 10's text.
                                    GridInv.ActiveRow.Cells(10).Value = mybrw2
                                Case 2
                                    Select Case StrTipe
                                        ' Only types "001" to "005" take part. Any other type
                                        ' jumps to NEXTLINE4 and leaves the cell unchanged.
                                        Case "001" To "005"
                                            GridInv.ActiveCell.Value = FBrw("colli", GridInv.ActiveCell.Text)
                                            ' Column 5 is filled only when mybrw3 is not blank and
                                            ' column 5 is still 0. If column 18 is 10 and mybrw3
                                            ' is "4", column 5 becomes 4. If column 18 is 3,
                                            ' column 5 takes column 11. If column 18 is 0 or less,
                                            ' column 5 takes 4.
                                            If mybrw3.Trim <> "" Then
                                                If GridInv.ActiveRow.Cells(5).Value = 0 Then
                                                    If GridInv.ActiveRow.Cells(18).Value > 0 Then
                                                        If GridInv.ActiveRow.Cells(18).Value >= CDec(mybrw3) Then
                                                            GridInv.ActiveRow.Cells(5).Value = CDec(mybrw3)
                                                        Else
                                                            GridInv.ActiveRow.Cells(5).Value = GridInv.ActiveRow.Cells(11).Value
                                                        End If
                                                    Else
                                                        GridInv.ActiveRow.Cells(5).Value = CDec(mybrw3)
                                                    End If
                                                End If
                                            End If
                                            GridInv.ActiveRow.Cells(3).Value = mybrw2
                                            If StrTipe = "005" Then
                                                ' For type "005", the date in DTpTgl is passed as an
                                                ' 8-digit number in yyyyMMdd form with mode
                                                ' "fisikmodal". Other types pass column 5 with mode
                                                ' "fisik".
                                                GridInv.ActiveRow.Cells(4).Value = ObteNiaTra1.F_Harga(GridInv.ActiveRow.Cells(10).Text, CDec(Integer.Parse(DTpTgl.Value.ToString("yyyyMMdd"))), "fisikmodal")
                                            Else
                                                GridInv.ActiveRow.Cells(4).Value = ObteNiaTra1.F_Harga(GridInv.ActiveRow.Cells(10).Text, CDec(GridInv.ActiveRow.Cells(5).Value), "fisik")
                                            End If
                                            ' Column 11 keeps the price from column 4. The next
                                            ' lookup uses it as the fallback for column 5.
                                            GridInv.ActiveRow.Cells(11).Value = GridInv.ActiveRow.Cells(4).Value
                                        Case Else
                                            GoTo NEXTLINE4
                                    End Select
                                Case 3
                                    Select Case StrTipe
                                        Case "001" To "005"
                                            ' This follows the column 2 logic but uses "lokasi"
                                            ' and writes mybrw2 into column 2. Types outside "001"
                                            ' to "005" make no change here.
                                            GridInv.ActiveCell.Value = FBrw("lokasi", GridInv.ActiveCell.Text)
                                            If mybrw3.Trim <> "" Then
                                                If GridInv.ActiveRow.Cells(5).Value = 0 Then
                                                    If GridInv.ActiveRow.Cells(18).Value > 0 Then
                                                        If GridInv.ActiveRow.Cells(18).Value >= CDec(mybrw3) Then
                                                            GridInv.ActiveRow.Cells(5).Value = CDec(mybrw3)
                                                        Else
                                                            GridInv.ActiveRow.Cells(5).Value = GridInv.ActiveRow.Cells(11).Value
                                                        End If
                                                    Else
                                                        GridInv.ActiveRow.Cells(5).Value = CDec(mybrw3)
                                                    End If
                                                End If
                                            End If
                                            GridInv.ActiveRow.Cells(2).Value = mybrw2
                                            If StrTipe = "005" Then
                                                GridInv.ActiveRow.Cells(4).Value = ObteNiaTra1.F_Harga(GridInv.ActiveRow.Cells(10).Text, CDec(Integer.Parse(DTpTgl.Value.ToString("yyyyMMdd"))), "fisikmodal")
                                            Else
                                                GridInv.ActiveRow.Cells(4).Value = ObteNiaTra1.F_Harga(GridInv.ActiveRow.Cells(10).Text, CDec(GridInv.ActiveRow.Cells(5).Value), "fisik")
                                            End If
                                            GridInv.ActiveRow.Cells(11).Value = GridInv.ActiveRow.Cells(4).Value
                                    End Select
                            End Select
                        Catch ex As Exception

                        End Try
NEXTLINE4:
                    End If
                Case 2
                    If GridInvSU.Rows.Count > 0 Then
                        Try
                            ' With And, both sides are evaluated. The lookup runs only in column 4
                            ' of a row whose column 26 is blank.
                            If GridInvSU.ActiveCell.Column.Index = 4 And GridInvSU.ActiveRow.Cells(26).Text.Trim = "" Then
                                GridInvSU.ActiveCell.Value = FBrw("produk", GridInvSU.ActiveCell.Text)
                                ' Column 11 of GridInvSU takes mybrw2 after the lookup.
                                GridInvSU.ActiveRow.Cells(11).Value = mybrw2
                            End If
                        Catch ex As Exception

                        End Try
                    End If
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Column 2 needs column 1 to have text, and column 3 needs column 2 to have text, so the cells
    ''' are filled from left to right.
    ''' </summary>
    Private Sub GridInvS_BeforeCellListDropDown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles GridInvS.BeforeCellListDropDown
        With GridInvS
            Select Case e.Cell.Column.Index
                Case 2
                    ' An empty DtSMsisdn1 cancels the dropdown. Cancel is never reset, so it stays
                    ' cancelled even if P_msisdn still runs below.
                    If DtSMsisdn1.Rows.Count = 0 Then
                        e.Cancel = True
                    End If
                    If .ActiveRow.Cells(1).Text = "" Then
                        e.Cancel = True
                    Else
                        ' P_msisdn runs only when column 1 has text.
                        P_msisdn("from")
                    End If
                Case 3
                    ' An empty DtSMsisdn2 cancels the dropdown in the same way.
                    If DtSMsisdn2.Rows.Count = 0 Then
                        e.Cancel = True
                    End If
                    If .ActiveRow.Cells(2).Text = "" Then
                        e.Cancel = True
                    Else
                        ' P_msisdn runs only when column 2 has text.
                        P_msisdn("to")
                        Dim i As Integer
                        ' When column 3 is empty, the first CboSMsisdn2 row whose column 1 text
                        ' equals CboPelanggan.Text is activated. Exit For keeps the first match,
                        ' and with no match the selection stays as it was.
                        If .ActiveRow.Cells(3).Text = "" And CboSMsisdn2.Rows.Count > 0 Then
                            For i = 0 To CboSMsisdn2.Rows.Count - 1
                                If CboPelanggan.Text = CboSMsisdn2.Rows(i).Cells(1).Text Then
                                    CboSMsisdn2.Rows(i).Activate()
                                    Exit For
                                End If
                            Next
                        End If
                    End If
            End Select
        End With
    End Sub
End Class
