' Holds per-instance form state: two public strings and seven DataTables, each created empty when
' the form is constructed.
Partial Public Class FrmBrowse1

    Private NorneMex1 As New NorneMex

    Public strtransaksi As String
    Public MySql As String
    Private DtSup As New DataTable
    Private DtCus As New DataTable
    Private DtBra As New DataTable
    Private DtTipe As New DataTable
    Private DtSales As New DataTable

    Private DtLoc As New DataTable

    Private DtBank As New DataTable

    ''' <summary>
    ''' Calls InitializeComponent so the designer-defined controls exist before other code uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
