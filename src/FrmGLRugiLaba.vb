' Designer-generated partial form that keeps a MySQL command, SQL text, two DataTables and several
' strings as per-instance state, builds its controls when constructed, and frees its component
' container on disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmGLRugiLaba
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mySQL As String
    Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
    Dim DtProyek As New DataTable
    Dim DtPeriod As New DataTable
    Dim StrRumusKotor As String
    Dim StrRumusUsaha As String
    Dim StrRumusBersih As String
    Dim Strlrthnberjalan As String
    Dim Strlrthnditahan As String
    Dim strcnm As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, and only when the container was
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base Form is still disposed if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
