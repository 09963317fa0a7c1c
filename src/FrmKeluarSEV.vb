' Declares the designer half of a Windows Forms window: a toolbar manager with four dock areas,
' grouped text, masked, date, currency and grid-combo inputs, seven radio buttons, an error
' provider and tooltips. It also holds per-form database objects and a set of Old* fields. The
' constructor calls InitializeComponent, and Dispose releases the component container before the
' base form is torn down.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinToolbars
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmKeluarSEV
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the component container
        ' throws.
        Try
            ' The components container is touched only on the managed path, when disposing is
            ' True, because during finalization it may already be collected. It can be Nothing
            ' when no container-owned components exist.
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
    ''' Declaring these controls WithEvents lets Handles clauses bind to their events. Assigning a
    ''' new object to one of these fields moves those handlers to that object.
    ''' </summary>
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmKeluarSEV_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmKeluarSEV_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmKeluarSEV_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmKeluarSEV_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmKeluarSEV_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TBoxKet As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DTpTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TboxDariNm As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DtpTopUp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TboxKeNm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBoxNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TBoxCons As System.Windows.Forms.TextBox
    Friend WithEvents CEdtJlh As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CBOMSIDNKe As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CBOMSIDNDari As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Cboke As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents TBoxJam As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TboxTupNoRef As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents RBtn3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn6 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn5 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn4 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn7 As System.Windows.Forms.RadioButton

    Friend WithEvents CEdtModal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label17 As System.Windows.Forms.Label

#Region "Variabel"
    ''' <summary>
    ''' Each of these fields is created per form instance. Two open copies of the form therefore
    ''' never share a connection, dataset or table.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    ''' <summary>
    ''' The connection is created unopened here and is given no connection string.
    ''' </summary>
    Dim mycn As New MySqlConnection
    ''' <summary>
    ''' A single As clause types all three names as String, and each starts as Nothing.
    ''' </summary>
    Dim mySQL, strpes, strformcode As String
    ''' <summary>
    ''' Without New, myCommand stays Nothing until it is assigned.
    ''' </summary>
    Dim myCommand As MySqlCommand
    Dim DsCons As New DataSet
    ''' <summary>
    ''' With As New on a multi-name Dim, Visual Basic creates a separate DataTable for each of the
    ''' six names, so filling DtSDe leaves DtSDe1 untouched.
    ''' </summary>
    Dim DtBra, DtTLD, DtSDe, DtSDe1, DtRS, DtRS1 As New DataTable
    Private OldStrdst As String
    Private OldStrNo As String
    Private OldstrKe As String
    Private OldstrKet As String
    Private OldStrJam As String
    Private OldstrJenis As String
    Private OldTupNoRef As String
    Private OldKeBra As String
    ''' <summary>
    ''' Until assigned, Date fields hold Date.MinValue, Decimal fields hold 0 and String fields hold
    ''' Nothing. Code that compares against them must allow for these defaults.
    ''' </summary>
    Private OldDTPTgl As Date
    Private OldDTPTopUp As Date
    Private OldDecJlh As Decimal
    Private OldDecModal As Decimal
    Private OldStrMSISDNKeNo As String
    Private OldStrMSISDNDariNo As String
#End Region

    ''' <summary>
    ''' Every control field above is declared without New, so each one is Nothing until
    ''' InitializeComponent assigns it. Any code that touches a control must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
