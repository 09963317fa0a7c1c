' Declares the controls and form-level state of a form that has date pickers, combo boxes, radio
' buttons, a preview button and a Crystal Reports viewer, along with MySQL command text and a set
' of DataTables. The constructor builds the controls through InitializeComponent, and Dispose
' releases the components container before the base form.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LblLKNo As System.Windows.Forms.Label
    Friend WithEvents LblLKNo1 As System.Windows.Forms.Label
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTPTgl2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPTgl1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CboBra As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents CboPeriod As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RBtn3 As System.Windows.Forms.RadioButton
    Friend WithEvents CboProduk As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RBtn4 As System.Windows.Forms.RadioButton
    Friend WithEvents CBoRegion As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents RBtn5 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' These two helper objects are created together with the form, so each form instance owns its
    ''' own pair.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' The command text and the MySqlCommand are form-level fields, so their values persist between
    ''' calls on the same form.
    ''' </summary>
    Dim mySQL As String
    Dim strcompany As String
    Dim strperiod As String
    Dim strbracat As String
    Dim strkdsuppliercab As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' The dataset is Public, so code outside the form can read it, and it is created once per form
    ''' instance.
    ''' </summary>
    Public DSLapInventory1 As New DSLapInventory
    ''' <summary>
    ''' Each DataTable is created when the form is constructed, so none of them is ever Nothing.
    ''' </summary>
    Dim DtBra As New DataTable
    Dim DtSetItem As New DataTable
    Dim DtSetItemsev As New DataTable
    Dim DtProduct As New DataTable
    Dim DtProductPrc As New DataTable
    Dim DtPeriod As New DataTable
    Dim DtSev As New DataTable
    Dim DtMsisdn As New DataTable
    Dim DtGabung As New DataTable
    Dim DtRegion As New DataTable
    Dim DtSupplierCab As New DataTable

    ''' <summary>
    ''' These Decimal fields start at zero until code assigns them.
    ''' </summary>
    Dim DecSaldoAwal As Decimal
    Dim DecSaldoAwalRp As Decimal

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent assigns them, so it
    ''' runs first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container can be Nothing, and it is disposed only when disposing is
            ' True, not on the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this is in Finally, the base form is disposed even if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
