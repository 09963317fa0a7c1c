' Sales form declarations for Windows Forms, split into a partial class whose other part holds the
' designer's InitializeComponent. Dispose releases the designer's component container and then the
' base form. The fields declare grid, tab, label, text box, button and data table controls plus a
' MySQL connection, commands, combo, tables and string holders that form code can share.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSalesJP
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' Try/Finally makes the base form dispose even if disposing the component container throws.
    Try
      ' Managed components are released only on explicit disposal and only when the designer
      ' created a container.
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  Friend WithEvents DataColumn20 As System.Data.DataColumn
  Friend WithEvents DataColumn21 As System.Data.DataColumn
  Friend WithEvents TBoxSArea As System.Windows.Forms.TextBox
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents TBoxArea As System.Windows.Forms.TextBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents DataColumn22 As System.Data.DataColumn
  Friend WithEvents DtServer As System.Data.DataTable
  Friend WithEvents DataColumn23 As System.Data.DataColumn
  Friend WithEvents DataColumn25 As System.Data.DataColumn
  Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents BtnExcell1 As System.Windows.Forms.Button
  Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
  Friend WithEvents DataColumn24 As System.Data.DataColumn

  ''' <summary>
  ''' These initializers run at construction, before InitializeComponent, giving each form instance
  ''' its own connection and empty tables.
  ''' </summary>
  Dim NorneMex1 As New NorneMex
  Dim EMCorpuser1 As New NorneMexUser
  Dim mycn As New MySqlConnection
  Dim mySQL As MySqlCommand
  Dim myCommand As MySqlCommand
  Dim OldStrCluster As String
  Dim OldStrSCluster As String
  Dim OldStrCO As String
  Dim OldStrSArea As String
  Dim OldStrArea As String
  Dim CboHari As New Infragistics.Win.UltraWinGrid.UltraCombo
  Dim DtHari As New DataTable
  Dim DtSls As New DataTable
  Dim DtCat As New DataTable

  ''' <summary>
  ''' InitializeComponent must run here so the WithEvents controls exist before any handler or other
  ''' code uses them.
  ''' </summary>
  Public Sub New()
    InitializeComponent()
  End Sub

End Class
