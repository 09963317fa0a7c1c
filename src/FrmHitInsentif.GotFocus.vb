' Each time this form gains focus, it calls F_frmrights with strgrp and the fixed key
' "penjualan41".
Imports MySql.Data.MySqlClient.MySqlConnection
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient

Partial Public Class FrmHitInsentif
    Inherits System.Windows.Forms.Form

    Private Sub FrmHitInsentif_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' This runs on every focus gain, so the call repeats whenever the user returns to this
        ' form.
        F_frmrights(strgrp, "penjualan41")
    End Sub

End Class
