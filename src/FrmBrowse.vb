''' <summary>
''' A lookup popup: a search box moves the grid's active row to the first row whose first or second
''' column starts with the typed text, with two radio buttons choosing which column. Enter in the
''' grid, Enter in the search box or a double-click on a row picks the active row. Picking copies
''' cell 0's text into mybrw1, and copies the cells named by the zero-based column indexes in
''' mybrwcol1–mybrwcol3 into mybrw2–mybrw4 when those indexes fit the band, then closes the form.
''' Escape or a right-click closes the form without writing any mybrw value.
''' </summary>
Public Class FrmBrowse

    Private Sub DtGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtGrid.KeyDown

        ' KeyData includes modifier keys, so Shift+Enter or Ctrl+Escape matches neither case and
        ' is ignored.
        Select Case e.KeyData
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
                Dim cell1, cell2, cell3 As Int16
                ' With no rows, Enter still closes the form, but mybrw1–mybrw4 are not written.
                If DtGrid.Rows.Count > 0 Then
                    mybrw1 = DtGrid.ActiveRow.Cells(0).Text
                    ' Each index is used only when non-empty and below the band's column count:
                    ' with 5 columns, "3" reads cell 3 while "5" is skipped and mybrw2 is left
                    ' unchanged.
                    If Not mybrwcol1 = "" AndAlso DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol1 Then
                        cell1 = Int(mybrwcol1)
                        ' This column copies the displayed Text, while the next two copy the cell
                        ' Value, so mybrw3 and mybrw4 get the underlying data rather than
                        ' formatted text.
                        mybrw2 = DtGrid.ActiveRow.Cells(cell1).Text
                    End If
                    If Not mybrwcol2 = "" AndAlso DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol2 Then
                        cell2 = Int(mybrwcol2)
                        mybrw3 = DtGrid.ActiveRow.Cells(cell2).Value
                    End If
                    If Not mybrwcol3 = "" AndAlso DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol3 Then
                        cell3 = Int(mybrwcol3)
                        mybrw4 = DtGrid.ActiveRow.Cells(cell3).Value
                    End If
                End If
                Me.Close()
        End Select
    End Sub

    Private Sub DtGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DtGrid.MouseDown
        ' A left click does nothing here; a right click anywhere on the grid acts as cancel.
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left

            Case Windows.Forms.MouseButtons.Right
                Me.Close()
        End Select
    End Sub

    Private Sub DtGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles DtGrid.DoubleClickRow
        Dim cell1, cell2, cell3 As Int16
        ' Unlike the Enter path, there is no row-count check; this relies on the double-clicked
        ' row being the active row.
        mybrw1 = DtGrid.ActiveRow.Cells(0).Text
        If Not mybrwcol1 = "" AndAlso DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol1 Then
            cell1 = Int(mybrwcol1)
            mybrw2 = DtGrid.ActiveRow.Cells(cell1).Text
        End If
        If Not mybrwcol2 = "" AndAlso DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol2 Then
            cell2 = Int(mybrwcol2)
            mybrw3 = DtGrid.ActiveRow.Cells(cell2).Value
        End If
        If Not mybrwcol3 = "" AndAlso DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol3 Then
            cell3 = Int(mybrwcol3)
            mybrw4 = DtGrid.ActiveRow.Cells(cell3).Value
        End If
        Me.Close()
    End Sub

    Private Sub TBoxCari_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxCari.KeyUp
        Dim cell1, cell2, cell3 As Int16
        Select Case e.KeyCode
            Case Keys.Enter

                ' An empty search box skips the copy, so Enter with no search text closes as a
                ' cancel.
                If Not TBoxCari.Text = "" AndAlso DtGrid.ActiveRow IsNot Nothing Then
                    mybrw1 = DtGrid.ActiveRow.Cells(0).Text
                    If Not mybrwcol1 = "" AndAlso DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol1 Then
                        cell1 = Int(mybrwcol1)
                        mybrw2 = DtGrid.ActiveRow.Cells(cell1).Text
                    End If
                    If Not mybrwcol2 = "" AndAlso DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol2 Then
                        cell2 = Int(mybrwcol2)
                        mybrw3 = DtGrid.ActiveRow.Cells(cell2).Value
                    End If
                    If Not mybrwcol3 = "" AndAlso DtGrid.DisplayLayout.Bands(0).Columns.Count > mybrwcol3 Then
                        cell3 = Int(mybrwcol3)
                        mybrw4 = DtGrid.ActiveRow.Cells(cell3).Value
                    End If
                End If

                Me.Close()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub TBoxCari_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxCari.TextChanged
        Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim rowEnumerator As Infragistics.Win.UltraWinGrid.RowEnumerator
        ' Rows are scanned top-down, and the first match wins; if nothing matches, the active row
        ' stays where it was.
        If DtGrid.Rows.Count > 0 Then
            rowEnumerator = DtGrid.Rows.GetEnumerator()
            While rowEnumerator.MoveNext()
                irow = rowEnumerator.Current
                If RBtn1.Checked = True Then
                    ' The match is a case-insensitive prefix test on the trimmed text: " ab"
                    ' compares "ab" with the first two characters of "ABC10" and activates that
                    ' row.
                    If TBoxCari.Text.Trim.ToLower = Microsoft.VisualBasic.Left(irow.Cells(0).Text, TBoxCari.Text.Trim.Length).ToLower Then
                        irow.Activate()
                        Exit While
                    End If
                End If
                If RBtn2.Checked = True Then
                    If TBoxCari.Text.Trim.ToLower = Microsoft.VisualBasic.Left(irow.Cells(1).Text, TBoxCari.Text.Trim.Length).ToLower Then
                        irow.Activate()
                        Exit While
                    End If
                End If
            End While
        End If
    End Sub

    Private Sub FrmBrowse_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The search box gets focus only when the grid's caption is exactly this text.
        If DtGrid.Text = "Daftar Rekening" Then
            TBoxCari.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clicking either radio button returns focus to the search box. The new column choice takes
    ''' effect only on the next text change, because the grid is not searched again here.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        TBoxCari.Focus()
    End Sub

    Private Sub RBtn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        TBoxCari.Focus()
    End Sub

    ''' <summary>
    ''' Escape on either radio button closes the form without a selection, the same as on the grid
    ''' and the search box.
    ''' </summary>
    Private Sub RBtn1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtn1.KeyUp
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub RBtn2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtn2.KeyUp
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub


End Class
