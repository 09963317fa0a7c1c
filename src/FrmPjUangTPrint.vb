' Declares the controls and fields of a Windows Forms form that pairs input controls (date
' pickers, masked text boxes, Infragistics combos and radio buttons) with a Crystal Reports
' viewer. It also holds SQL text and a MySqlCommand for a MySQL database. Dispose releases the
' designer's component container before the base form's own cleanup.
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPjUangTPrint
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    ''' <summary>
    ''' Viewer control that displays Crystal Reports output inside the form.
    ''' </summary>
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents TBoxInvB As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TBoxInvA As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DTpTglB As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTpTglA As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbltgldr As System.Windows.Forms.Label
    Friend WithEvents Lbltglke As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CboTeam As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CboSales As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RBtnSales As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnTeam As System.Windows.Forms.RadioButton
    Friend WithEvents CboTampilan As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnJenis2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnJenis1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' These private strings start as Nothing until code in the class assigns them.
    ''' </summary>
    Private mySQL, strTeam, strSls, strnmcode, strnmcodeINV, strnmcodeAAF, JCode As String
    ''' <summary>
    ''' Starts as Nothing.
    ''' </summary>
    Private myCommand As MySqlCommand
    ''' <summary>
    ''' Public fields, so code outside the form can read or set them. intfprint starts at 0.
    ''' </summary>
    Public strpes, strcd, strnm As String
    Public intfprint As Integer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False (a finalizer call), managed objects are left alone.
            ' components stays Nothing when the designer added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
