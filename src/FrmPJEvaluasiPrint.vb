' Holds state for a partial form class: helper objects, a MySQL command and its SQL text, two
' public DSLapPenjualan datasets, two DataTables and several Decimal fields.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPJEvaluasiPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim EMCorpuser1 As New NorneMexUser

    Dim mySQL As String
    Dim strperiod As String
    Dim strlevelkacab As String
    Dim myCommand As MySqlCommand
    Public DSLapPenjualan1 As New DSLapPenjualan
    Public DSLapPenj1 As New DSLapPenjualan
    Dim DtBra As New DataTable
    Dim DtSales As New DataTable
    Dim DecDs1 As Decimal
    Dim DecNs1 As Decimal
    Dim DecDm1 As Decimal
    Dim DecNm1 As Decimal
    Dim DecVf1 As Decimal
    Dim DecNv1 As Decimal
    Dim DecSp1 As Decimal
    Dim DecNsp1 As Decimal
    Dim DecHdr1 As Decimal

    ''' <summary>
    ''' InitializeComponent runs first so the designer-created controls exist before any other code
    ''' on the form uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
