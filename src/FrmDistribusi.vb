' Declares the controls and per-instance fields of a Windows form built around a combo box, two
' date pickers, two radio buttons, a report combo, a Crystal Reports viewer and a grid with an
' Excel exporter. The constructor calls InitializeComponent, and Dispose releases the component
' container before the base form.
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmDistribusi
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CboBra As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents CBoxLaporan As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents Dtp2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dtp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Lbltgldr As System.Windows.Forms.Label
    Friend WithEvents Lbltglke As System.Windows.Forms.Label
    Friend WithEvents BtnExport As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GrdCLuster As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GrdExcelExp As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter

    ''' <summary>
    ''' These New initializers run before the constructor body, so the objects exist before
    ''' InitializeComponent is called.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mySQL As String
    Dim strcompany, strreg, strbracat As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Starts as an empty table with no columns.
    ''' </summary>
    Dim DtBra As New DataTable
    Dim DSIsat1 As New DSIsat

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container can be Nothing, and disposing is False when called from a finalizer,
            ' so components are only released on an explicit Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is still disposed when releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
