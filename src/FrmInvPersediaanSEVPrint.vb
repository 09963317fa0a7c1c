' Declares the controls and form-level state of a Windows Forms print form built on Infragistics
' combos and buttons, two date pickers, two radio buttons and a Crystal Reports viewer. The MySQL
' command, query and selection strings, typed dataset and data tables are fields, so they live as
' long as the form and are shared by its methods.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmInvPersediaanSEVPrint
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CboPeriod As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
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
    Friend WithEvents CBoSDe As Infragistics.Win.UltraWinGrid.UltraCombo

    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' In one Dim with a single As clause, all three names are typed String.
    ''' </summary>
    Dim mySQL, strcompany, strperiod As String
    Dim myCommand As MySqlCommand
    Public DSLapInventory1 As New DSLapInventory
    Dim DtBra As New DataTable
    Dim DtPeriod As New DataTable
    Dim DtSev As New DataTable
    Dim DtSev1 As New DataTable
    Dim DtSde As New DataTable
    Dim DtCust As New DataTable
    Dim dtbra1 As New DataTable
    Dim dtsls As New DataTable
    Dim dtsup As New DataTable
    ''' <summary>
    ''' Both fields are Decimal and start at zero.
    ''' </summary>
    Private Decsarp, Decsaqty As Decimal

    ''' <summary>
    ''' InitializeComponent runs before anything else, so the designer-declared controls are set up
    ''' before the form uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even when disposing the component container
        ' throws.
        Try
            ' The container is only disposed on an explicit Dispose call and only when it was
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
