' Backs a Windows form with one dataset, seven data tables and two helper objects, then builds its
' controls before running local_init.
Partial Public Class FrmPjKgtPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers create these empty before the constructor body runs, so local_init
    ''' already finds them.
    ''' </summary>
    Dim DsLapPj As New DataSet
    Dim Dttransaction As New DataTable
    Dim DtTipe As New DataTable
    Dim DtTeam As New DataTable
    Dim DtWilayah As New DataTable
    Dim DtCus As New DataTable
    Dim DtSup As New DataTable
    Dim DtBra As New DataTable

    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser

    Public Sub New()
        '-----------------------------------------
        ' This call is required by the designer.
        '-----------------------------------------
        InitializeComponent()

        '-----------------------------------------
        ' Add any initialization after the InitializeComponent() call.
        '-----------------------------------------
        local_init()
    End Sub

End Class
