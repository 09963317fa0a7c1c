' Declares the designer-side half of a Windows Forms data-entry form: the Infragistics toolbar,
' grid-combo and currency-editor controls alongside standard text boxes, masked boxes, radio
' buttons and date pickers, plus the form-level state they work with. That state includes a MySQL
' command, several DataTables and a set of Old-prefixed fields. Dispose tears down the designer's
' component container before the base form. The constructor only calls InitializeComponent.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMasukSEV
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if releasing the component container
        ' throws, so the form's own handles are still freed.
        Try
            ' disposing is False on the finalizer path, where managed objects must not be touched,
            ' and components stays Nothing when the designer added no non-visual components, so
            ' both checks are needed before calling Dispose.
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
    ''' The toolbar manager works with the four dock areas declared below, which hold its toolbars
    ''' along each edge of the form around the fill panel.
    ''' </summary>
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmMasukSEV_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmMasukSEV_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMasukSEV_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMasukSEV_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMasukSEV_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TboxKet As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpTopUp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TboxKeNm As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GBoxDari As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TboxDariNm As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Ke radio buttons (three) and the Dari radio buttons (two) form separate choice sets only
    ''' if their containers differ, since WinForms groups radio buttons by parent control.
    ''' </summary>
    Friend WithEvents RBtnKe3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RBtnKe2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnKe1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnDari2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnDari1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' TBoxNo, TboxRef and TBoxJam are MaskedTextBoxes, so their Text is limited by whatever Mask
    ''' the designer set.
    ''' </summary>
    Friend WithEvents TBoxNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TBoxCons As System.Windows.Forms.TextBox
    Friend WithEvents TboxRef As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CboCons As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboDari As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CEdtJlh As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    ''' <summary>
    ''' ErrProv shows per-control error icons, and TTips shows hover text for controls.
    ''' </summary>
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents CBoTipe As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CBOMSIDNKe As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CBOMSIDNDari As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TBoxJam As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TboxTupNoRef As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CEdtModal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label17 As System.Windows.Forms.Label

    Private NorneMex1 As New NorneMex
    Private EMCorpuser1 As New NorneMexUser
    Private boobaru As Boolean
    Private mySQL, strpes, strformcode As String
    Private myCommand As MySqlCommand
    ''' <summary>
    ''' Dim at class level in Visual Basic declares a Private field, so these tables are visible
    ''' only inside this form.
    ''' </summary>
    Dim DsCons As New DataSet
    Dim DtCons As New DataTable
    Dim DtTipe As New DataTable
    Dim DtSup As New DataTable
    Dim DtBra As New DataTable

    Dim DtTLD As New DataTable
    Dim DtSDe As New DataTable
    Dim DtRS As New DataTable
    ''' <summary>
    ''' The Dari-suffixed tables have the same types as DtTLD and DtSDe, giving the Dari side of the
    ''' form its own data separate from the other side.
    ''' </summary>
    Dim DtTLDDari As New DataTable
    Dim DtSDeDari As New DataTable

    ''' <summary>
    ''' Each Old-prefixed field has the same type as a matching input, such as the date pickers, the
    ''' currency editors and the MSISDN combos, so it can hold that input's earlier value.
    ''' </summary>
    Dim OldStrdst, OldStrNo, OldstrTipe, OldstrRef, OldstrDari, OldstrKet, OldJam, strkodetipe As String
    Dim OldTupNoRef As String
    Dim OldDTPTgl, OldDTPTopUp As Date
    ''' <summary>
    ''' Decimal stores the currency amounts exactly, avoiding the binary rounding that Double would
    ''' add to values like 0.1.
    ''' </summary>
    Dim OldDecJlh, DecJlh, OldDecModal, DecModal As Decimal
    Dim OldStrMSISDNKe, OldStrMSISDNKeNo, OldStrMSISDNDari, OldStrMSISDNDariNo As String

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
