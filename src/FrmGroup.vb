' Declares the controls and working state of a Windows form that combines a toolbar, a grid, a
' tabbed panel of text boxes, check boxes and trees, and an error provider. The constructor builds
' all controls through InitializeComponent before anything else touches them. The class-level
' MySQL connection, data sets and data tables are shared by every method of the form for its whole
' lifetime. Dispose releases the designer's component container and then the form itself.
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.Drawing.Text
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.OleDb
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Xml.XPath

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmGroup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is Nothing when no designer component needed one, and disposing is
            ' False on a finalizer call, when managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, the base Dispose still runs if a component throws, so the window
            ' handle and child controls are released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmGroup_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmGroup_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmGroup_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmGroup_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmGroup_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents GrdGroup As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' The data set and table are declared here with five data columns, kept as fields so other
    ''' form code can reach them.
    ''' </summary>
    Friend WithEvents DSGroup As System.Data.DataSet
    Friend WithEvents DTGroup As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    ''' <summary>
    ''' The error provider marks individual controls with an error icon instead of raising a message
    ''' box.
    ''' </summary>
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TabSCtl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnGNew As System.Windows.Forms.Button
    Friend WithEvents TBoxGGroup As System.Windows.Forms.TextBox
    Friend WithEvents TBoxGnm As System.Windows.Forms.TextBox
    Friend WithEvents LblGGrp As System.Windows.Forms.Label
    Friend WithEvents LblGCode As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ChkBoxGAccess As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxApproved As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxSpecial As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxPreview As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxPrint As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxDelete As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxEdit As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxCreate As System.Windows.Forms.CheckBox
    Friend WithEvents TreeHGroup As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TreeCGroup As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TreePGroup As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents LblOBlock As System.Windows.Forms.Label
    Friend WithEvents LblARSelected As System.Windows.Forms.Label
    Friend WithEvents ChkBoxCDefault As System.Windows.Forms.CheckBox
    Friend WithEvents LblCCabang As System.Windows.Forms.Label

    ''' <summary>
    ''' Both objects are created with the form and live as long as it does.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' The connection is built without a connection string, so one must be assigned before Open is
    ''' called.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' With As New on a multi-name Dim, each of the six names gets its own separate DataSet, not
    ''' one shared instance.
    ''' </summary>
    Dim DSCom, DSDep, DSBra, DSMod, DSUsrGrp, DSBra1 As New DataSet
    Dim DtCom, DtDep, DtBra, DtMod, DtUsrGrp, DtBra1 As New DataTable
    ''' <summary>
    ''' Each name receives its own UltraDropDown instance, created with the form.
    ''' </summary>
    Dim DDownBra, DDownCom, DDownDep As New UltraDropDown
    ''' <summary>
    ''' These strings start as Nothing until code assigns them.
    ''' </summary>
    Dim OldStrGGrp, OldStrGNm As String
    ''' <summary>
    ''' These integers start at zero until code assigns them.
    ''' </summary>
    Dim OldIntline, OldIntfullaccess As Integer

    ''' <summary>
    ''' InitializeComponent must run first, since every WithEvents control field above is Nothing
    ''' until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
