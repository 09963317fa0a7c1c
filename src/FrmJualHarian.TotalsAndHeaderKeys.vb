' Keeps a form's per-tab totals and its header fields in step with user input. P_total sums the
' amount column of one of four grids, chosen by a key string, and splits each sum into voucher and
' non-voucher parts shown in three editors. The header handlers move focus from number to date,
' sales, note and then into the active tab's grid. Each of them enables toolbar tool 1 once a
' field differs from its stored Old value, under one shared create/edit test. The number box opens
' FBrw on F1 or right-click and checks the entered number with FTampil1 on Enter.
Imports System.Data.SqlClient
Partial Public Class FrmJualHarian
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes totals for the grid named by strjenis; any other value changes nothing. A row
    ''' counts only when its amount is above zero and, except in the tarik grid, its column 3 is not
    ''' blank. Each counted amount goes to the voucher sum when the type cell, trimmed and
    ''' lowercased, equals "voucher", otherwise to the other sum. Example: amounts 100 typed
    ''' "Voucher " and 50 typed "cash" give total 150, voucher 100 and other 50.
    ''' </summary>
    Public Sub P_total(ByVal strjenis As String)
        Dim decTot As Decimal = 0
        Dim decVoc As Decimal = 0
        Dim decSP As Decimal = 0
        Dim inti As Integer
        Select Case strjenis

            Case "sa"
                ' UpdateData pushes pending cell edits into the grid's data first, so an amount
                ' just typed is included in the sums.
                Gridsa.UpdateData()
                decVoc = 0
                decSP = 0
                For inti = 0 To Gridsa.Rows.Count - 1
                    If Gridsa.Rows(inti).Cells(3).Value <> "" And Gridsa.Rows(inti).Cells(4).Value > 0 Then
                        decTot = decTot + Gridsa.Rows(inti).Cells(4).Value
                        ' Column 13 holds the type in this grid, while the tarik grid uses 12 and
                        ' the minta grids use 10, so each index must follow its own grid's layout.
                        If Gridsa.Rows(inti).Cells(13).Value.ToString.ToLower.Trim = "voucher" Then
                            decVoc = decVoc + Gridsa.Rows(inti).Cells(4).Value
                        Else
                            decSP = decSP + Gridsa.Rows(inti).Cells(4).Value
                        End If
                    End If
                Next
                CEdtSATot.Value = decTot
                CEdtSASp.Value = decSP
                CEdtSAVch.Value = decVoc

            Case "tarik"
                GridTarik.UpdateData()
                decVoc = 0
                decSP = 0
                For inti = 0 To GridTarik.Rows.Count - 1
                    ' Only the amount in column 5 is tested here, with no check on a column 3
                    ' value as in the other cases.
                    If GridTarik.Rows(inti).Cells(5).Value > 0 Then
                        decTot = decTot + GridTarik.Rows(inti).Cells(5).Value
                        If GridTarik.Rows(inti).Cells(12).Value.ToString.ToLower.Trim = "voucher" Then
                            decVoc = decVoc + GridTarik.Rows(inti).Cells(5).Value
                        Else
                            decSP = decSP + GridTarik.Rows(inti).Cells(5).Value
                        End If
                    End If
                Next
                CEdtTrkTot.Value = decTot
                CEdtTrkSp.Value = decSP
                CEdtTrkVch.Value = decVoc

            ' decVoc and decSP already start at zero from their declarations, so the minta cases
            ' need no reset.
            Case "minta1"
                GridMinta1.UpdateData()
                For inti = 0 To GridMinta1.Rows.Count - 1
                    If GridMinta1.Rows(inti).Cells(3).Value <> "" And GridMinta1.Rows(inti).Cells(4).Value > 0 Then
                        decTot = decTot + GridMinta1.Rows(inti).Cells(4).Value
                        If GridMinta1.Rows(inti).Cells(10).Value.ToString.ToLower.Trim = "voucher" Then
                            decVoc = decVoc + GridMinta1.Rows(inti).Cells(4).Value
                        Else
                            decSP = decSP + GridMinta1.Rows(inti).Cells(4).Value
                        End If
                    End If
                Next
                CEdtMinta1Tot.Value = decTot
                CEdtMinta1Sp.Value = decSP
                CEdtMinta1Vch.Value = decVoc
            Case "minta2"
                GridMinta2.UpdateData()
                For inti = 0 To GridMinta2.Rows.Count - 1
                    If GridMinta2.Rows(inti).Cells(3).Value <> "" And GridMinta2.Rows(inti).Cells(4).Value > 0 Then
                        decTot = decTot + GridMinta2.Rows(inti).Cells(4).Value
                        If GridMinta2.Rows(inti).Cells(10).Value.ToString.ToLower.Trim = "voucher" Then
                            decVoc = decVoc + GridMinta2.Rows(inti).Cells(4).Value
                        Else
                            decSP = decSP + GridMinta2.Rows(inti).Cells(4).Value
                        End If
                    End If
                Next
                CEdtMinta2Tot.Value = decTot
                CEdtMinta2Sp.Value = decSP
                CEdtMinta2Vch.Value = decVoc
        End Select
    End Sub

    Private Sub TBoxNo_Keyup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            ' F1 replaces the box text with whatever FBrw returns for "trno", given the current
            ' text.
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If

        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                ' A failed check marks the box with an error, clears the form and keeps focus
                ' here, so the jump to the date is skipped.
                If FTampil1(TBoxNo.Text) = False Then
                    ErrProv.SetError(TBoxNo, "No. Permintaan tidak ketemu")
                    PClear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            Else
                ' An empty number only enables tool 1 in create mode with boobaru True; focus
                ' still moves on to the date.
                If intCreate = 1 And boobaru = True Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            DTpTgl.Focus()
        End If


    End Sub

    Private Sub TBoxNo_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub

    Private Sub DTPTgl_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTpTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboSales.Focus()
            Case Else
                ' Comparing only the yyyyMMdd form ignores time of day, so only a changed calendar
                ' date counts as an edit.
                If DTpTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                    ' And binds tighter than Or, so this reads: creating with boobaru True, or
                    ' editing with boobaru False while OldStrdst is not "006". The same test
                    ' recurs in the handlers below.
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub CboSales_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboSales.KeyUp
        Dim inti As Integer
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKet.Focus()
            Case Else
                ' The combo text is matched against column 0 of its rows, but the change test
                ' compares column 1 of that row with OldStrSales; the first match ends the search.
                For inti = 0 To CboSales.Rows.Count - 1
                    If CboSales.Text = CboSales.Rows(inti).Cells(0).Value Then
                        If OldStrSales <> CboSales.Rows(inti).Cells(1).Value Then
                            If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                                TBarM.Tools(1).SharedProps.Enabled = True
                            End If
                        End If
                        Exit For
                    End If
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Repeats the KeyUp change test when a row is picked from the list, then moves on to the note
    ''' box.
    ''' </summary>
    Private Sub Cbosales_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboSales.RowSelected
        Dim inti As Integer
        For inti = 0 To CboSales.Rows.Count - 1
            If CboSales.Text = CboSales.Rows(inti).Cells(0).Value Then
                If OldStrSales <> CboSales.Rows(inti).Cells(1).Value Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
                Exit For
            End If
        Next
        TBoxKet.Select()
    End Sub

    Private Sub TBoxKet_Keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKet.KeyDown
        ' Tab sends focus into the grid of the active tab, keyed 0 or 1; other tabs leave focus as
        ' it is.
        Select Case e.KeyValue
            Case Keys.Tab
                Select Case TabCtrl.ActiveTab.Key
                    Case 0
                        Gridsa.Focus()
                        If Gridsa.Rows.Count > 0 Then
                            Gridsa.Rows(0).Activate()
                            ' Activates the first row's column 2 cell; the two queued F2
                            ' keystrokes reach the grid only after this handler returns.
                            Gridsa.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                    Case 1
                        GridTarik.Focus()
                        If GridTarik.Rows.Count > 0 Then
                            GridTarik.Rows(0).Activate()
                            ' This grid starts on column 5, its amount column, rather than column
                            ' 2.
                            GridTarik.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                End Select
        End Select
      
    End Sub

    Private Sub TBoxKet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKet.KeyUp
        ' KeyUp fires after the key's character reaches the box, so this sees the current text.
        If TBoxKet.Text <> OldStrKet Then
            If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub

End Class
