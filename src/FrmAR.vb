' A Windows Forms form that declares grid combo boxes, two date pickers, two groups of radio
' buttons, preview and exit buttons and a Crystal Reports viewer, along with data tables, a
' dataset and a MySQL command for filling them. The constructor builds the controls, and Dispose
' releases them.
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmAR
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CBoSales As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CboBra As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTPTgl2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPTgl1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblLKNo As System.Windows.Forms.Label
    Friend WithEvents LblLKNo1 As System.Windows.Forms.Label
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CboBra1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnJenis2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnJenis1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label

    Private NorneMex1 As New NorneMex
    Private NorneMexTra1 As New ObteNiaTra
    Private mySQL As String
    Private strcompany, strperiod, strbulan, strCabang, strkdcatcab As String

    ''' <summary>
    ''' Stays Nothing until a command is assigned to it.
    ''' </summary>
    Dim myCommand As MySqlCommand

    Public DSKas1 As New DSKas
    ''' <summary>
    ''' With As New on a list of names, each variable gets its own empty DataTable, so the six
    ''' tables are never shared.
    ''' </summary>
    Dim DtBra, DtSales, DtBra1, Dtloc, DtSup, dtar As New DataTable

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent runs, so nothing should
    ''' touch them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container can be Nothing when the form holds no components that need it, hence
            ' the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
