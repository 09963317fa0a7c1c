' Main window class that holds public state fields and declares the controls placed on the form,
' built and released through the standard designer lifecycle. The constructor builds the controls
' through InitializeComponent, and Dispose releases the component container before handing off to
' the base form. The controls include Infragistics status bars and a toolbar manager with its four
' dock areas, a standard ToolStrip with buttons and combo boxes, three timers, a tooltip manager
' and a context menu.
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports Infragistics.Win
Imports System.Runtime.InteropServices
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public NorneMex1 As New NorneMex
    Public intsavertime, intmarqueetime As Short
    ''' <summary>
    ''' Starts as True when the form is created.
    ''' </summary>
    Public lfrmlogin As Boolean = True
    Public Intshutdown As Short

    Public bytmess As Decimal
    Public BooAbsensiMsg As Boolean = False ' Tampilkan Pesan Absensi
    Public BooAlert As Boolean = False 'Tampilkan Alerts

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' When disposing is False (the finalizer path), managed components are left alone, and
            ' the container may be Nothing if no component was registered in it.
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
    ''' WithEvents lets event handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents StBar As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents TbarMgr As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    ''' <summary>
    ''' The four dock areas host the toolbar manager's toolbars along each edge of the form.
    ''' </summary>
    Friend WithEvents _FrmMain_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMain_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMain_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMain_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Tstrip0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TStrip1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TStrip2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TStrip3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TStrip4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StBarMess As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents TSBar As System.Windows.Forms.ToolStrip
    Friend WithEvents TSCBoxBra As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TSLogin As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSLogout As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSPhoto As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSExit As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can update controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Tmr As System.Windows.Forms.Timer
    Friend WithEvents TTip As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents CMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMSverNm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMScrSvr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tmr1 As System.Windows.Forms.Timer
    Friend WithEvents CMJeda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tmr2 As System.Windows.Forms.Timer
    Friend WithEvents TSCBoxProduct As System.Windows.Forms.ToolStripComboBox
End Class
