' Holds part of a Windows Forms window class: the Infragistics toolbar manager and dock areas,
' group boxes, grid-style combos, radio buttons and text boxes it places, plus form-level fields
' for a MySQL connection, command and reader, five DataTables and several string and date fields.
' The constructor only calls InitializeComponent, and Dispose releases the designer's component
' container before the base form tears down. Every field here is per instance, so all methods of
' one form share a single connection, command and reader.
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Imports System.Math
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Documents.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSM
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base form is disposed even if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), not on the
            ' finalizer path; it stays Nothing when no designer component needed one.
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
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents FrmSM_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmSM_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmSM_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSM_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSM_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaskedTextBox restricts typed input to its mask, so the ID and number boxes never hold free
    ''' text.
    ''' </summary>
    Friend WithEvents TBoxNik As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBoxNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBoxCons As System.Windows.Forms.TextBox
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBoxNama As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents TBoxStatus As System.Windows.Forms.TextBox
    Friend WithEvents TBoxlevel As System.Windows.Forms.TextBox
    Friend WithEvents TBoxJab As System.Windows.Forms.TextBox
    Friend WithEvents TBoxBag As System.Windows.Forms.TextBox
    Friend WithEvents TBoxDep As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RBtnS2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnS1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnJ2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnJ1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents RBtnJ3 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' These UltraCombo controls show drop-down lists as grid rows.
    ''' </summary>
    Friend WithEvents CBoDep As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboBra As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboLevel As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboJab As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboBag As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents BtnTransf As System.Windows.Forms.Button

    ''' <summary>
    ''' Both helper objects are created once for each form instance, as the form is constructed.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser

    Dim boobaru As Boolean
    ''' <summary>
    ''' The connection object exists from construction, but this class assigns it no connection
    ''' string.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim strformcode As String
    ''' <summary>
    ''' Both stay Nothing until assigned; while a MySqlDataReader is open, its connection cannot run
    ''' another command, so it must be closed before reusing mycn.
    ''' </summary>
    Dim myCommand As MySqlCommand
    Dim myReader As MySqlDataReader
    ''' <summary>
    ''' Each table starts empty and lives as long as the form.
    ''' </summary>
    Dim DtDep As New DataTable
    Dim DtJab As New DataTable
    Dim DtBagian As New DataTable
    Dim DtBra As New DataTable
    Dim Dtlevel As New DataTable

    Dim OldStrno As String
    ''' <summary>
    ''' In VB a trailing As String types every name in the list, so all seven are String and start
    ''' as Nothing.
    ''' </summary>
    Dim OldStrJenis, OldStrDep, OldStrBag, OldStrJab, OldStrLvl, OldStrSK, OldStrdst As String
    Dim StrDep, StrBag, StrJab, Strlvl, Strsk As String
    ''' <summary>
    ''' A Date field starts as DateTime.MinValue, not Nothing.
    ''' </summary>
    Private OldDttgl As Date
    Private Oldstrnik, Oldstrbra As String

    ''' <summary>
    ''' InitializeComponent must run first; until then every WithEvents control field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
