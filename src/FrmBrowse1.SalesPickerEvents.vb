' Handles input on the CboSales picker and the DtpFrom date control of the browse form. Pressing
' Enter in the picker, or selecting one of its rows, runs the view routine chosen by the
' transaction code held in strtransaksi. It then activates the first row of DtGrid and gives the
' grid focus. Both handlers repeat the same code-to-routine mapping, so a new transaction code has
' to be added to both Select Case blocks to behave the same by keyboard and by selection. Changing
' the start date copies it to the end date.
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmBrowse1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Escape closes the form, and Enter runs the view routine for the current transaction code.
    ''' Other keys do nothing.
    ''' </summary>
    Private Sub CboSales_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CboSales.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
        If e.KeyCode = Keys.Enter Then
            ' A code not listed here runs no routine, but the grid step below still runs on
            ' whatever rows DtGrid already holds.
            Select Case strtransaksi
                Case "inv"
                    Pviewinv()
                Case "pajak"
                    PViewPajak()
                Case "faktur"
                    PviewFaktur()
                Case "sinjual"
                    PviewSTP()
                Case "pof"
                    PviewPOF()
                Case "pos"
                    PviewPOS()
                Case "dpst"
                    PviewDpst()
                Case "WPB"
                    PviewSRN()
                Case "WPS"
                    PViewSRNE()
                Case "WKB"
                    PViewSIN()
                Case "WKS"
                    PViewSINE()
                Case "WKR"
                    PViewSINERp()
                Case "WOS"
                    PViewKOm()
                Case "APB"
                    PViewAP()
                Case "APN"
                    PViewAR()
                Case "APN2"
                    PViewRefInv()
                Case "APA"
                    PViewSaAR()
                Case "APK"
                    PViewSB()
                Case "WSO"
                    PViewSOP()
                Case "spitk"
                    PViewSPIK()
                Case "spd"
                    PViewSPD()
                Case "sek"
                    PViewSEK()
                Case "sm"
                    PViewSM()
                Case "spp"
                    PViewSPP()
                Case "sppk"
                    PViewSPPK()
                Case "sp"
                    PviewSP()
                Case "jvc"
                    Pviewjv()
                Case "jbk"
                    Pviewjbk()
            End Select
            ' Row 0 is touched only when the grid has rows, so an empty result never indexes an
            ' empty Rows collection. With zero rows, focus stays on the picker.
            If DtGrid.Rows.Count > 0 Then
                DtGrid.Rows(0).Activated = True
                DtGrid.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same dispatch as Enter in the KeyUp handler whenever the picker's selected row
    ''' changes, so selecting with the mouse also refreshes the view.
    ''' </summary>
    Private Sub CboSales_RowSelected(sender As Object, e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboSales.RowSelected
        ' Skips the dispatch and the grid focus step entirely when the picker holds no rows.
        If CboSales.Rows.Count > 0 Then
            Select Case strtransaksi
                Case "inv"
                    Pviewinv()
                Case "pajak"
                    PViewPajak()
                Case "faktur"
                    PviewFaktur()
                Case "sinjual"
                    PviewSTP()
                Case "pof"
                    PviewPOF()
                Case "pos"
                    PviewPOS()
                Case "dpst"
                    PviewDpst()
                Case "WPB"
                    PviewSRN()
                Case "WPS"
                    PViewSRNE()
                Case "WKB"
                    PViewSIN()
                Case "WKS"
                    PViewSINE()
                Case "WKR"
                    PViewSINERp()
                Case "WOS"
                    PViewKOm()
                Case "APB"
                    PViewAP()
                Case "APN"
                    PViewAR()
                Case "APN2"
                    PViewRefInv()
                Case "APA"
                    PViewSaAR()
                Case "APK"
                    PViewSB()
                Case "WSO"
                    PViewSOP()
                Case "spitk"
                    PViewSPIK()
                Case "spd"
                    PViewSPD()
                Case "sek"
                    PViewSEK()
                Case "sm"
                    PViewSM()
                Case "spp"
                    PViewSPP()
                Case "sppk"
                    PViewSPPK()
                Case "sp"
                    PviewSP()
                Case "jvc"
                    Pviewjv()
                Case "jbk"
                    Pviewjbk()
            End Select
            If DtGrid.Rows.Count > 0 Then
                DtGrid.Rows(0).Activated = True
                DtGrid.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each change of the start date resets the end date to match. For example, moving From to a
    ''' later day also moves To to that day and discards any earlier To, so To must be set after
    ''' From.
    ''' </summary>
    Private Sub DtpFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpFrom.ValueChanged
        ' The comparison avoids assigning DtpTo when it already holds the same value.
        If DtpTo.Value <> DtpFrom.Value Then
            DtpTo.Value = DtpFrom.Value
        End If
    End Sub
End Class
