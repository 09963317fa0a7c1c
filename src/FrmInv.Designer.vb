Partial Class FrmInv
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

    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim ObteNiaTra1 As New ObteNiaTra
    Dim DtTipe As New DataTable

    Dim DtCons As New System.Data.DataTable
    Dim DtCust As New System.Data.DataTable
    Dim DtSup As New System.Data.DataTable
    Dim DtSales As New System.Data.DataTable
    Dim DtBra As New System.Data.DataTable
    Dim DtWil As New System.Data.DataTable
    Dim DtLoc As New System.Data.DataTable
    Dim DtSJenis As New System.Data.DataTable
    Dim DtSMsisdn1 As New DataTable
    Dim DtSMsisdn2 As New DataTable
    Dim DtSJenisD As New DataTable
    Dim DtListSevCus As New DataTable
    Dim DtProd As New DataTable
    Dim CboSJenis As New Infragistics.Win.UltraWinGrid.UltraCombo
    Dim CboSMsisdn1 As New Infragistics.Win.UltraWinGrid.UltraCombo
    Dim CboSMsisdn2 As New Infragistics.Win.UltraWinGrid.UltraCombo
    Dim CboSJenisD As New Infragistics.Win.UltraWinGrid.UltraCombo
    Dim DtBSup As New DataTable
    Dim DtBCus As New DataTable
    Dim DtBbra As New System.Data.DataTable

End Class
