' Declares the fields of a Windows Forms form: two branch combos, two date pickers, radio buttons,
' checkboxes, preview and exit buttons and a Crystal Reports viewer. It also holds MySQL command
' state, a report dataset and several data tables. It constructs the form and disposes the
' designer components with it.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPJSumPrint
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events once
    ''' InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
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
    Friend WithEvents RbtnJenis2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnJenis1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CboBra1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ChkBSev As System.Windows.Forms.CheckBox
    Friend WithEvents ChkServer As System.Windows.Forms.CheckBox
    Friend WithEvents CBoxPisahSev As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Field initializers run before the constructor body, so these objects exist before the
    ''' controls do.
    ''' </summary>
    Private NorneMex1 As New NorneMex
    Private NorneMexTra1 As New ObteNiaTra
    Private EMCorpuser1 As New NorneMexUser
    Private mySQL, strcompany, strperiod As String
    Private myCommand As MySqlCommand
    Public DSLapPenjualan1 As New DSLapPenjualan
    ''' <summary>
    ''' With As New, each name listed gets its own separate DataTable instance.
    ''' </summary>
    Private DtBra, DtBra1, DtProductPrc, DtProduk, DtProduct, DtSetItem As New DataTable
    Private DtSetItemsev As New DataTable

    ''' <summary>
    ''' Controls stay Nothing until InitializeComponent runs, so it must come before any use of
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are disposed only on explicit disposal, and only when some were
            ' registered.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes sure the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
