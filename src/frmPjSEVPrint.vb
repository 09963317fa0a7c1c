' Declares a Windows form that pairs a Crystal Reports viewer with filter inputs: two date
' pickers, two masked text boxes, radio buttons, check boxes, a grid combo, and preview and exit
' buttons. The constructor builds these controls through InitializeComponent, so no WithEvents
' field is usable before that returns. A DataSet, several DataTables, query text and a MySQL
' command are kept as form-level state, shared by whatever code in the class fills and binds them.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms.Form
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPjSEVPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every control field stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form release its resources even if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose call, not from finalization,
            ' and only when the designer created one.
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
    ''' WithEvents lets handlers declared with Handles attach to these controls, and assigning a new
    ''' control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RBTLD As System.Windows.Forms.RadioButton
    Friend WithEvents RBSD As System.Windows.Forms.RadioButton
    Friend WithEvents RBRS As System.Windows.Forms.RadioButton
    Friend WithEvents CBRSE As System.Windows.Forms.CheckBox
    Friend WithEvents CBSDE As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CBRSC As System.Windows.Forms.CheckBox
    Friend WithEvents CBSDC As System.Windows.Forms.CheckBox
    Friend WithEvents CBEU As System.Windows.Forms.CheckBox
    Friend WithEvents DTpTglB As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTpTglA As System.Windows.Forms.DateTimePicker
    Friend WithEvents Lbltgldr As System.Windows.Forms.Label
    Friend WithEvents Lbltglke As System.Windows.Forms.Label
    Friend WithEvents TBoxInvB As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TBoxInvA As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CBSDC1 As System.Windows.Forms.CheckBox
    Friend WithEvents CboSales As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents RBSDeRekap As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnSls2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnSls1 As System.Windows.Forms.RadioButton
    Friend WithEvents CBTLD As System.Windows.Forms.CheckBox
    Friend WithEvents CBSDE1 As System.Windows.Forms.CheckBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents RBtnJns1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnJns2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CBoxServer As System.Windows.Forms.CheckBox
    Friend WithEvents CBoxNonServer As System.Windows.Forms.CheckBox
    Friend WithEvents CBoxOperator As System.Windows.Forms.CheckBox

    Dim DsLapPj As New DataSet
    ''' <summary>
    ''' VB creates a separate DataTable for each name in an As New list, so these tables do not
    ''' share rows or columns.
    ''' </summary>
    Dim DtTLD, Dttransaction, DtSD, DtSDE, DtSDC, DtSales, DtSalesT As New DataTable
    Dim DtCus, DtSup, DtBra As New DataTable
    Private NorneMex1 As New NorneMex
    Private EMCorpuser1 As New NorneMexUser
    Dim mySQL As String
    Dim strnmcode, JCode As String
    Dim strcompany As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' Code outside the form can set or read these fields; until then the strings are Nothing and
    ''' the integer is zero.
    ''' </summary>
    Public strpes, strcd, strnm As String
    Public intfprint As Integer

End Class
