' Declares form-level state: a MySQL connection and command, two data tables and a group of
' previous values, plus a constructor that only calls InitializeComponent.
Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports System
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Shared
Imports Infragistics.Documents
Imports Infragistics.Documents.Excel
Partial Public Class FrmSetoranBank
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    ''' <summary>
    ''' Created with no connection string, so one must be set before the connection can be opened.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL, strpes, strformcode As String
    ''' <summary>
    ''' Declared without New, so myCommand stays Nothing until assigned.
    ''' </summary>
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' In a multi-variable Dim, As New applies to each name, so DtSales and DtBank each start as a
    ''' separate empty DataTable.
    ''' </summary>
    Dim DtSales, DtBank As New DataTable

    'Bagian Key Code Variable
    Dim OldStrdst, OldStrNo, OldstrSales, OldstrRem, OldstrNoRek, OldstrBank As String
    Dim OldDTPTgl, OldDTPTglStr As Date
    Dim OldDecSetor As Decimal

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
