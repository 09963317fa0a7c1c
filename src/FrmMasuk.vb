' Defines the designer half of a Windows Forms form that imports the MySQL client. It releases the
' designer component container when the form is disposed, declares the form's controls, and holds
' form-wide helper objects, tables and strings that every member of the class can reach.
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if disposing the
        ' components throws.
        Try
            ' A False disposing value means managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; each field is Nothing until
    ''' assigned.
    ''' </summary>
    Friend WithEvents RBtnJnsSrn2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RBtnKe3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RBtnKe2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnKe1 As System.Windows.Forms.RadioButton
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents DataColumn25 As System.Data.DataColumn
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Friend WithEvents DataColumn27 As System.Data.DataColumn
    Friend WithEvents DtSN As System.Data.DataTable
    Friend WithEvents DataColumn28 As System.Data.DataColumn
    Friend WithEvents DataColumn29 As System.Data.DataColumn
    Friend WithEvents TBoxPO As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnRekon As System.Windows.Forms.Button
    Friend WithEvents Btnonline As System.Windows.Forms.Button

    ''' <summary>
    ''' Field initializers run in each new instance before the constructor body, so these objects
    ''' exist for the form's whole lifetime.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim ObteNiaTra1 As New ObteNiaTra
    Dim boobaru As Boolean
    Dim mySQL As String
    Dim strpes As String
    Dim strformcode As String
    Dim myCommand As MySqlCommand
    Public DSLapInventory1 As New DSLapInventory
    ''' <summary>
    ''' Both dates default to 1/1/0001 until set.
    ''' </summary>
    Public dtp1, dtp2 As Date

    Dim DsMBrg As New DataSet
    Dim DtTipe As New DataTable
    Dim DtCons As New DataTable
    Dim DtKe As New DataTable
    Dim DtDari As New DataTable
    Dim DtSup As New DataTable
    Dim DtCust As New DataTable
    Dim DtBra As New DataTable
    Dim DtLoc As New DataTable
    Dim DtProductPrc As New DataTable
    Dim DtTLD As New DataTable
    Dim DtSde As New DataTable
    Dim DtRs As New DataTable
    Dim OldDTPTgl As Date
    Dim StrTipe, StrTra, Strlockd, OldStrdst As String
    Dim OldStrNo, OldStrTipe, OldStrTipeSrn, OldStrCons, OldStrRefno, OldStrSJ, OldStrPO, OldStrdari, OldStrdarinm, OldStrke, OldStrKet, OldStrTipeke As String

    ''' <summary>
    ''' InitializeComponent runs first so later code finds the controls assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
