' Declares the Windows Forms form and its designer-built parts: a toolbar manager with four dock
' areas, a tab control with a shared page and three page controls, three UltraGrids each beside a
' button, date pickers, numeric up-downs and masked text boxes, a DataSet and three DataTables.
' Each instance also holds its own MySQL connection and command, SQL text, and a set of
' Old-prefixed fields typed as integers, dates and strings. The constructor calls
' InitializeComponent, which must finish before any control field is read.
Imports MySql.Data
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPersonaliaHari
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), and only if
            ' it was ever created, so a form with no components does not throw here.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call releases the window handle and child controls, so it must run in every
            ' case.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents FrmPersonaliaHari_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmPersonaliaHari_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    ''' <summary>
    ''' UltraToolbarsManager places its toolbars in the four UltraToolbarsDockArea fields declared
    ''' around it, one per form edge.
    ''' </summary>
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmPersonaliaHari_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPersonaliaHari_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPersonaliaHari_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents DSKalender As System.Data.DataSet
    Friend WithEvents DTkalender As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DtJam As System.Data.DataTable
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents TabCtr As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' An UltraTabSharedControlsPage holds controls shown on every tab, while each
    ''' UltraTabPageControl holds one tab's own controls.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GrdPeriode As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BtnUNew As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GrdJam As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BtnUNew1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DtLibur As System.Data.DataTable
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GrdLibur As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BtnUNew2 As System.Windows.Forms.Button
    Friend WithEvents TBoxKetLibur As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NUDBln As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDThn As System.Windows.Forms.NumericUpDown
    Friend WithEvents DTPTgl2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DTPTgl3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CBoxHari As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' A MaskedTextBox accepts only characters that fit its mask, so its Text can include unfilled
    ''' prompt positions.
    ''' </summary>
    Friend WithEvents TBoxOut1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TBoxIn1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DTPLibur As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label

    ''' <summary>
    ''' Each form instance creates its own NorneMex and NorneMexUser objects, so they are not shared
    ''' between open forms.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Field initializers run before the constructor body, so both objects exist before
    ''' InitializeComponent builds any control.
    ''' </summary>
    Dim EMCorpuser1 As New NorneMexUser

    ''' <summary>
    ''' Starts as False until code assigns it.
    ''' </summary>
    Dim boobaru As Boolean


    ''' <summary>
    ''' Created with no connection string and not opened, so ConnectionString must be set before
    ''' Open.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL, strpes As String
    ''' <summary>
    ''' Stays Nothing until a command is created; using it earlier raises a NullReferenceException.
    ''' </summary>
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Both integers start at 0.
    ''' </summary>
    Dim Oldintyr, Oldintmon As Integer
    ''' <summary>
    ''' Each Date starts at Date.MinValue, not at the current date.
    ''' </summary>
    Dim Olddttgl1, Olddttgl2, Olddttgl3, Olddtlibur As Date
    ''' <summary>
    ''' These strings start as Nothing, not as empty strings.
    ''' </summary>
    Dim OldStrhari, OldStrjam1, OldStrjam2, OldStrKet As String

    ''' <summary>
    ''' WithEvents fields are Nothing until InitializeComponent assigns them, and their
    ''' Handles-bound handlers are attached as each field is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
