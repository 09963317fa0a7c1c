' Declares the controls and in-memory data of a Windows form: group boxes, currency editors, combo
' boxes, grids, a period date picker, a checked list, a tab control, a file-open dialog and a
' dataset with two tables. It also holds private working tables, string fields and two helper
' objects that live as long as the form. Construction first runs the field initializers and then
' InitializeComponent. Dispose releases the components container before the base form's own
' cleanup.
Imports System.ComponentModel
Imports System.IO.File
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Print

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTrxImport
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles clause bound to one is attached to
    ''' whichever object the field currently holds. Assigning a new control to a field moves those
    ''' handlers to the new object.
    ''' </summary>
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TBoxKredit As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents TBoxDebet As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnProses As System.Windows.Forms.Button
    Friend WithEvents CBoxJenis As System.Windows.Forms.ComboBox
    Friend WithEvents GrdJ As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' DSJ contains the tables Dttrx and DtTrxd. The numbered DataColumn fields are their columns,
    ''' so a column belongs to whichever table it is added to, not to the table named above it.
    ''' </summary>
    Friend WithEvents DSJ As System.Data.DataSet
    Friend WithEvents Dttrx As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DtTrxd As System.Data.DataTable
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DTPPeriod As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ChkLBox As System.Windows.Forms.CheckedListBox
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents TabC As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents BtnEExit As System.Windows.Forms.Button
    Friend WithEvents BtnESave As System.Windows.Forms.Button
    Friend WithEvents CBoxEJenis As System.Windows.Forms.ComboBox
    Friend WithEvents UltraCurrencyEditor1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents UltraCurrencyEditor2 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BtnExell As System.Windows.Forms.Button
    ''' <summary>
    ''' The dialog is only a field here. It returns no file until code shows it and reads its
    ''' result.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents LinkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents DataColumn18 As System.Data.DataColumn

    ''' <summary>
    ''' Class-level Dim fields are Private. Their New initializers run before the constructor body,
    ''' so these objects exist before InitializeComponent starts.
    ''' </summary>
    Dim NorneMex1 As New NorneMex

    ''' <summary>
    ''' These tables start empty and with no columns. They belong to this form only and are not part
    ''' of DSJ.
    ''' </summary>
    Dim DtNorek As New DataTable

    Dim DtProductPrc As New DataTable
    ''' <summary>
    ''' These strings start as Nothing until code assigns them.
    ''' </summary>
    Dim strrekppnk As String
    Dim strrekbank As String
    Dim strrekcit As String
    Dim strnmppnk As String
    Dim strnmbank As String
    Dim strnmcit As String

    Dim NorneMexTra1 As New ObteNiaTra

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the container
        ' throws.
        Try
            ' components stays Nothing when no container was created, and this check skips it.
            ' When disposing is False, managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
