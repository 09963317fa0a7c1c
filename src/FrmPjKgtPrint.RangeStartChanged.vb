' Mirrors each range start into its end field whenever the start changes, defaulting the range to
' one date or invoice.
Imports System.Data.OleDb
Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Public Class FrmPjKgtPrint
    Inherits System.Windows.Forms.Form

    Private Sub DTpTglA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTpTglA.ValueChanged
        ' Overwrites any end date already picked, so the end must be set after the start.
        DTpTglB.Value = DTpTglA.Value
    End Sub

    Private Sub TBoxInvA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxInvA.TextChanged
        TBoxInvB.Text = TBoxInvA.Text
    End Sub
End Class
