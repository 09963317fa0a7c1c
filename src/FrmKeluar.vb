' Declares part of a Windows Forms form class: designer controls, instances of three helper
' classes, fields for MySQL query text and commands, a DataSet with twelve DataTables, and fields
' for earlier date and string values. The constructor builds the controls, and Dispose releases
' the component container before the base form.
Option Explicit On

Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmKeluar
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RBtnJnsSin2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DataColumn24 As System.Data.DataColumn

    Private NorneMex1 As New NorneMex
    Private EMCorpuser1 As New NorneMexUser
    Private ObteNiaTra1 As New ObteNiaTra
    Dim boobaru As Boolean
    Dim mySQL As String
    Dim strpes As String
    Dim strformcode As String
    Dim myCommand As MySqlCommand
    Dim DsKBrg As New DataSet
    ''' <summary>
    ''' As New applies to each name in the list, so every variable gets its own separate DataTable.
    ''' </summary>
    Dim DtTipe, DtCons, DtKe, DtSup, DtCust, DtBra As New DataTable
    Dim DtLoc, DtTLD, DtSde, DtRse, DtSdc, DtRsc As New DataTable
    Dim OldDTPTgl As Date
    Dim StrTipe As String
    'Format Berubah
    Dim OldStrdst, OldStrNo, OldStrTipe, OldStrTipeSin, OldStrfrmsisdn, OldStrtomsisdn As String
    Dim OldStrCons, OldStrRefno, OldStrke, OldStrkenm, OldStrKet As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit dispose, and only if a container
            ' was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
