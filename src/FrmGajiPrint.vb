' A Windows form that holds a Crystal Reports viewer with combo boxes, radio buttons, a year text
' box and a check box, plus a MySQL connection, several DataTables and a typed dataset kept as
' per-instance state. The constructor builds the controls through InitializeComponent, and Dispose
' releases the designer's component container before the base form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmGajiPrint
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CboPeriod As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CboBra As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents CBoDep As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RBtn3 As System.Windows.Forms.RadioButton
    Friend WithEvents CboPeriod1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RBtn4 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn5 As System.Windows.Forms.RadioButton
    Friend WithEvents TBoxTahun As System.Windows.Forms.TextBox
    Friend WithEvents RBtn6 As System.Windows.Forms.RadioButton
    Friend WithEvents CBoxJamsostekYear As System.Windows.Forms.CheckBox
    Private NorneMex1 As New NorneMex
    Private NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' The connection object is created with each form instance but is not opened here, and it has
    ''' no connection string until one is assigned.
    ''' </summary>
    Private mycn As New MySql.Data.MySqlClient.MySqlConnection
    Private mySQL As String
    Private strcompany As String
    Private myCommand As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' These fields are public, so calling code can set them before the form is shown.
    ''' </summary>
    Public strpes As String
    Public strcons As String
    Public intfprint As Integer
    ''' <summary>
    ''' Each DataTable and the dataset are allocated along with the form, so none of them is Nothing
    ''' when first used.
    ''' </summary>
    Private DtBra As New DataTable
    Private DtDep As New DataTable
    Private DtPeriod As New DataTable
    Private Dtkomp As New DataTable
    Private DSPayroll1 As New DSPayroll

    ''' <summary>
    ''' InitializeComponent must run before anything touches the WithEvents controls, because they
    ''' stay Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components can be Nothing when no container was created, and disposing is False on
            ' the finalizer path, where managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is disposed even if releasing components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
