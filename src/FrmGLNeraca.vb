' Holds the form's state, which is a MySQL command, query text, strings, two DataTables and two
' helper objects, along with its constructor and a Dispose that releases the component container
' before the base form.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmGLNeraca
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra

    Dim mySQL As String
    Dim strcompany As String
    Dim Strlrthnberjalan As String
    Dim Strlrthnditahan As String
    Dim strkodeequitas As String
    Dim myCommand As MySqlCommand
    Dim DtProyek As New DataTable
    Dim DtPeriod As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
