''' <summary>
''' Search list for FrmInv's customer and region pickers. The caller binds DtGrid and labels the
''' search box through LblSales; TBoxhp looks a customer up by the MSISDN column. The name in
''' column 0 of the picked row comes back through mybrw1.
''' </summary>
Public Class FrmInvSearch

    Private Sub PPilih()
        If DtGrid.Rows.Count > 0 AndAlso DtGrid.ActiveRow IsNot Nothing Then
            mybrw1 = DtGrid.ActiveRow.Cells(0).Text
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Activates the first row whose cell in column intcol starts with strcari (or, with
    ''' booisi, holds it anywhere, as a list of numbers does), ignoring case.
    ''' </summary>
    Private Sub PCari(ByVal strcari As String, ByVal intcol As Integer, Optional ByVal booisi As Boolean = False)
        If strcari.Trim = "" Or DtGrid.Rows.Count = 0 Then Exit Sub
        If intcol >= DtGrid.DisplayLayout.Bands(0).Columns.Count Then Exit Sub
        For Each irow As Infragistics.Win.UltraWinGrid.UltraGridRow In DtGrid.Rows
            If Microsoft.VisualBasic.Left(irow.Cells(intcol).Text, strcari.Trim.Length).ToLower = strcari.Trim.ToLower _
                Or (booisi And irow.Cells(intcol).Text.ToLower.Contains(strcari.Trim.ToLower)) Then
                irow.Activate()
                Exit For
            End If
        Next
    End Sub

    Private Sub DtGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtGrid.KeyDown
        Select Case e.KeyData
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
                PPilih()
        End Select
    End Sub

    Private Sub DtGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles DtGrid.DoubleClickRow
        PPilih()
    End Sub

    Private Sub TBoxCari_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxCari.TextChanged
        PCari(TBoxCari.Text, 0)
    End Sub

    Private Sub TBoxhp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxhp.TextChanged
        If DtGrid.DisplayLayout.Bands(0).Columns.Exists("MSISDN") Then
            PCari(TBoxhp.Text, DtGrid.DisplayLayout.Bands(0).Columns("MSISDN").Index, True)
        End If
    End Sub

    Private Sub TBoxCari_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxCari.KeyUp, TBoxhp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                PPilih()
            Case Keys.Escape
                Me.Close()
            Case Keys.Down
                DtGrid.Focus()
        End Select
    End Sub

    Private Sub FrmInvSearch_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxCari.Focus()
    End Sub

End Class
