''' <summary>
''' Lets the user dismiss a two-tab pop-up of grids by pressing Escape or Enter, right-clicking, or
''' double-clicking a row in either grid, since each of those handlers just closes the form. A
''' search box moves the active row to the first matching row of the grid on the selected tab: tab
''' key "0" uses DtGrid and "1" uses DtGrid1. RBtn1 matches against the first cell and RBtn2 against
''' the second.
''' </summary>
Public Class FrmAlert
    Private Sub DtGrid_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtGrid.KeyDown
        ' KeyData includes modifier keys, so Shift+Enter or Ctrl+Escape match neither case and
        ' leave the form open.
        Select Case e.KeyData
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
                Me.Close()
        End Select
    End Sub

    Private Sub DtGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DtGrid.MouseDown
        Select Case e.Button
            ' Left and middle clicks fall through and do nothing.
            Case Windows.Forms.MouseButtons.Right
                Me.Close()
        End Select
    End Sub

    Private Sub DtGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles DtGrid.DoubleClickRow
        Me.Close()
    End Sub

    Private Sub DtGrid1_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtGrid1.KeyDown
        Select Case e.KeyData
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
                Me.Close()
        End Select
    End Sub

    Private Sub DtGrid1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DtGrid1.MouseDown
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Right
                Me.Close()
        End Select
    End Sub

    Private Sub DtGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles DtGrid1.DoubleClickRow
        Me.Close()
    End Sub


    Private Sub TBoxCari_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxCari.TextChanged
        ' A tab key other than "0" or "1" makes typing do nothing.
        Select Case TabMC.ActiveTab.Key
            Case "0"
                If DtGrid.Rows.Count > 0 Then
                    For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In DtGrid.Rows
                        If RBtn1.Checked = True Then
                            ' This is a prefix match: "AB" matches a cell "ABC12" because
                            ' Left("ABC12", 2) gives "AB". An empty box gives Left(x, 0) = "", so
                            ' the first row is activated.
                            If TBoxCari.Text.Trim = Microsoft.VisualBasic.Left(r.Cells(0).Text, TBoxCari.Text.Trim.Length) Then
                                r.Activate()
                                Exit For
                            End If
                        End If

                        ' Both options are tested on each row, and Exit For stops at the first
                        ' hit, so earlier rows win.
                        If RBtn2.Checked = True Then
                            If TBoxCari.Text.Trim = Microsoft.VisualBasic.Left(r.Cells(1).Text, TBoxCari.Text.Trim.Length) Then
                                r.Activate()
                                Exit For
                            End If
                        End If
                    Next
                End If
            ' Same search as above, against DtGrid1.
            Case "1"
                If DtGrid1.Rows.Count > 0 Then
                    For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In DtGrid1.Rows
                        If RBtn1.Checked = True Then
                            If TBoxCari.Text.Trim = Microsoft.VisualBasic.Left(r.Cells(0).Text, TBoxCari.Text.Trim.Length) Then
                                r.Activate()
                                Exit For
                            End If
                        End If

                        If RBtn2.Checked = True Then
                            If TBoxCari.Text.Trim = Microsoft.VisualBasic.Left(r.Cells(1).Text, TBoxCari.Text.Trim.Length) Then
                                r.Activate()
                                Exit For
                            End If
                        End If
                    Next
                End If
        End Select
  
    End Sub

End Class
