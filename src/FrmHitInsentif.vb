' Declares a Windows Forms window with its controls and the working state for a calculation screen
' that reads from MySQL. The toolbar manager, panel, group box, date pickers, masked text boxes,
' grid, button and currency editor are fields the designer wires up, and WithEvents lets handlers
' attach to them by name. A designer-built DataSet holds three typed tables whose columns are the
' numbered DataColumn fields. The constructor must run InitializeComponent before any of these
' fields are used, and Dispose releases the designer's component container.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmHitInsentif
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The toolbar manager docks toolbars into the four dock-area fields that follow, one for each
    ''' edge of the form.
    ''' </summary>
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmHitInsentif_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _FrmProduk_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmProduk_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmProduk_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmProduk_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The two date pickers, with their labels, hold the dates that the form's queries read.
    ''' </summary>
    Friend WithEvents DtpFr2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpFr1 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Masked text boxes restrict typing to their mask. Their Text still holds literal and prompt
    ''' characters unless the mask settings exclude them.
    ''' </summary>
    Friend WithEvents TBoxNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid shows rows from a bound data source. This form holds several tables that can serve
    ''' as that source.
    ''' </summary>
    Friend WithEvents GridInsentif As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' The DataSet owns DtSales, DtJual and DtHit. The numbered DataColumn fields define those
    ''' tables' columns, so renaming a column changes what the grid binds to.
    ''' </summary>
    Friend WithEvents DSHit As System.Data.DataSet
    Friend WithEvents DtSales As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DtJual As System.Data.DataTable
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents BtnHit As System.Windows.Forms.Button
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' The currency editor holds a decimal amount and formats it as currency for display.
    ''' </summary>
    Friend WithEvents TboxTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents TBoxHadir As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DtHit As System.Data.DataTable
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents DataColumn23 As System.Data.DataColumn
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents DataColumn25 As System.Data.DataColumn
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Friend WithEvents DataColumn27 As System.Data.DataColumn
    Friend WithEvents DataColumn28 As System.Data.DataColumn
    Friend WithEvents DataColumn29 As System.Data.DataColumn
    Friend WithEvents DataColumn30 As System.Data.DataColumn
    Friend WithEvents DataColumn31 As System.Data.DataColumn
    Friend WithEvents DataColumn32 As System.Data.DataColumn
    Friend WithEvents DataColumn33 As System.Data.DataColumn
    Friend WithEvents DataColumn34 As System.Data.DataColumn

    ''' <summary>
    ''' These three helper instances are created with the form and live as long as it does, so any
    ''' state they keep is shared by every handler on this form.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim NorneMexUser1 As New NorneMexUser
    ''' <summary>
    ''' The SQL text and the command object are form-level fields, so one query can overwrite
    ''' another's between calls.
    ''' </summary>
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' These DataTables start with no columns and no rows. They take their shape only when filled.
    ''' </summary>
    Dim DtTeam As New DataTable
    Dim Dtnilai As New DataTable
    Dim Dtfinal As New DataTable
    Dim DtSls As New DataTable
    Dim DtPoint As New DataTable
    Dim IntkdLvlSls As Integer
    Dim IntkdLvlTL As Integer
    ''' <summary>
    ''' The Boolean starts as False, and each Decimal below starts at 0D until code assigns it.
    ''' </summary>
    Dim BooBaru As Boolean
    Dim DecRsAktifTOMin As Decimal
    Dim DecRsAktifAOMin As Decimal
    Dim Dec1 As Decimal
    Dim Dec2 As Decimal
    Dim Dec3 As Decimal
    Dim Dec4 As Decimal
    Dim Dec5 As Decimal
    Dim Dec6 As Decimal
    Dim Dec7 As Decimal
    Dim Dec8 As Decimal
    Dim Dec9 As Decimal

    ''' <summary>
    ''' InitializeComponent must run first so that every WithEvents field refers to a created
    ''' control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the container
        ' throws.
        Try
            ' The container is released only on an explicit Dispose, not from the finalizer, and
            ' only when the designer created it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
