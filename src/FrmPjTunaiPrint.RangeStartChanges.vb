' Copies each range's start value into its matching end field whenever the start changes.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmPjTunaiPrint
    Inherits System.Windows.Forms.Form

    Private Sub DTpTglA_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DTpTglA.ValueChanged
        ' This overwrites any end date chosen earlier, so the end must be set after the start.
        DTpTglB.Value = DTpTglA.Value
    End Sub
    Private Sub TBoxInvA_TextChanged(sender As System.Object, e As System.EventArgs) Handles TBoxInvA.TextChanged
        ' The same rule applies to invoice text, which is copied on every keystroke.
        TBoxInvB.Text = TBoxInvA.Text
    End Sub

End Class
