Partial Class FrmAkj
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private CboSPen As New Infragistics.Win.UltraWinGrid.UltraCombo
    Private cbosJur As New Infragistics.Win.UltraWinGrid.UltraCombo
    Private NorneMex1 As New NorneMex
    Private EMCorpuser1 As New NorneMexUser
    Private mycn As New MySql.Data.MySqlClient.MySqlConnection

    Private Dskd_personalia As New System.Data.DataSet
    Private Dtkd_personalia As New System.Data.DataTable
    Private DtPend As New System.Data.DataTable
    Private DTjurusan As New System.Data.DataTable
    Private DtCab As New System.Data.DataTable
    Private DtDep As New System.Data.DataTable
    Private DtJab As New System.Data.DataTable
    Private DtLevel As New System.Data.DataTable
    Private DtBag As New System.Data.DataTable
    Private CboGJab As New Infragistics.Win.UltraWinGrid.UltraCombo
End Class
