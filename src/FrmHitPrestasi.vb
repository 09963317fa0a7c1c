' A partial Windows Forms class that declares the form's toolbar manager and dock areas, panel,
' group box, labels, grid, combo, button, text box, open-file dialog, and a DataSet with a table
' and numbered columns. It also keeps form-level working state: three helper objects, a SQL
' string, a MySQL command and two standalone data tables. The constructor calls
' InitializeComponent. Dispose releases the components container before the base form.
Imports System.Windows.Forms
Imports System.Data
Imports LumenWorks.Framework.IO.Csv
Imports infragistics.win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmHitPrestasi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is disposed only on an explicit Dispose, where disposing is True, and
            ' only when it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs last, so the base form is torn down after the container is released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents allows Handles clauses to attach to this manager's events, and to the events of
    ''' every control declared below.
    ''' </summary>
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmHitInsentif_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _FrmProduk_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmProduk_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmProduk_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmProduk_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridInsentif As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' The DataSet, its table and the numbered column fields are also WithEvents, so their events
    ''' can be handled the same way.
    ''' </summary>
    Friend WithEvents DSHit As System.Data.DataSet
    Friend WithEvents DtSales As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents BtnHit As System.Windows.Forms.Button
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents CboPeriod As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBoxFIle As System.Windows.Forms.TextBox
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' These field initializers run for each new form before the constructor body, so every form
    ''' gets its own helper instances.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim NorneMexUser1 As New NorneMexUser
    ''' <summary>
    ''' One SQL string and one command are shared by the whole form, so each new query replaces the
    ''' previous one.
    ''' </summary>
    Dim mySQL As String
    Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Both tables start empty with no columns.
    ''' </summary>
    Dim DtTarget As New DataTable
    Dim DtPeriodeHitung As New DataTable

    ''' <summary>
    ''' InitializeComponent runs after the field initializers above.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
