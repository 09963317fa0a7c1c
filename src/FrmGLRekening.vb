' Holds the designer half of a Windows Forms form: releasing its component container on dispose,
' plus form-wide fields (a MySQL connection and command, query strings, saved previous values, and
' two data tables) shared with the rest of the partial class.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmGLRekening
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed parts are released only on an explicit dispose; components may be Nothing
            ' when no container-hosted parts exist.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is still disposed if releasing components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru, boobaru1 As Boolean
    Dim mycn As New MySqlConnection
    Dim mySQL, strpes As String
    Dim myCommand As MySqlCommand
    Dim OldTStrkode, OldTStrnama, OldTJT, OldTJS As String
    Dim OldRStrkode, OldRStrNo, OldRStrnama, OldRJS As String
    Dim OldSStrNo, OldSStrSNo, OldSStrnama, OldSSStrNo, OldSSStrCab, OldSSStrSNo, OldSSStrnama As String
    Dim DtCab As New DataTable, DtReke As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
