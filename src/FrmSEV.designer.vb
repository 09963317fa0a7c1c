Partial Class FrmSEV
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private NorneMex1 As New NorneMex
    Private EMCorpuser1 As New NorneMexUser
    Private mycn As New MySql.Data.MySqlClient.MySqlConnection
    Private CboProd As New Infragistics.Win.UltraWinGrid.UltraCombo
    Private DtProd As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
