' Declares the fields and designer-created controls of a Windows Forms form, split across a
' partial class. Its state includes a MySQL connection and command, a DataTable, SQL and string
' fields, and groups of Old-prefixed values. Its controls include a toolbar manager with four dock
' areas, a DataSet with a table and columns, a grid, three currency editors and two combo
' controls. The constructor runs InitializeComponent, so these controls exist before any other
' code of the class uses them. Dispose releases the designer's component container and then always
' calls the base form's Dispose.
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPenerimaan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These two initializers run on every construction, before the constructor body and
    ''' InitializeComponent, so each form instance gets its own pair.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    ''' <summary>
    ''' The connection is created with no connection string, so one must be set before it can be
    ''' opened.
    ''' </summary>
    Dim mycn As New MySqlConnection


    ''' <summary>
    ''' All three strings start as Nothing, not as empty strings, until code assigns them.
    ''' </summary>
    Dim mySQL, strpes, strformcode As String
    ''' <summary>
    ''' Unlike mycn and DtSales, no command object is created here, so this stays Nothing until
    ''' assigned.
    ''' </summary>
    Dim myCommand As MySqlCommand
    Dim DtSales As New DataTable

    ''' <summary>
    ''' Until assigned, these strings are Nothing, the Date below is its type's default, and the
    ''' Decimals are zero.
    ''' </summary>
    Dim OldStrdst, OldStrNo, OldstrRem, OldStrSales As String
    Dim OldDTPTgl As Date
    Dim OldDecBayar, OldDecTunai, OldDecEBanking As Decimal

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents field below is Nothing until it
    ''' creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the components
        ' throws.
        Try
            ' The container is Nothing when the designer created no components that need it, so
            ' the check avoids a null reference.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmPenerimaan_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmPenerimaan_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPenerimaan_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPenerimaan_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPenerimaan_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TBoxRem As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBoxCons As System.Windows.Forms.TextBox
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Text of a MaskedTextBox can include mask literals, depending on its TextMaskFormat
    ''' setting.
    ''' </summary>
    Friend WithEvents TBoxNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CEdtTagih As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CEdtBayar As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents DSAR As System.Data.DataSet
    Friend WithEvents DTAR As System.Data.DataTable
    ''' <summary>
    ''' Twenty DataColumn fields are declared out of numeric order, and their order among the fields
    ''' has no effect on the form.
    ''' </summary>
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents GrdAR As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents CboSales As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents CEdtEBanking As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CEdtTunai As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnLunas As System.Windows.Forms.Button
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CBoxServer As System.Windows.Forms.ComboBox

End Class
