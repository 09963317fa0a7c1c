' Declares the controls and fields for a Windows Forms window that hosts a Crystal Reports viewer
' alongside date pickers, masked text boxes, combos, radio buttons, check boxes and two buttons.
' Dispose releases the designer's component container before handing off to the base form.
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPjTunaiPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if releasing the
        ' components throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed components
            ' are left alone; components stays Nothing if no control needed a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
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
    Friend WithEvents CboTampilan As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CboSales As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RBtnSales As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnTeam As System.Windows.Forms.RadioButton
    Friend WithEvents ChkTunai As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAR As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' A class-level Dim makes these fields Private, and the single As String applies to all five
    ''' names.
    ''' </summary>
    Dim mySQL, strTeam, strSls, strnmcode, JCode As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' These three String fields are Public, so any code holding the form instance can read or set
    ''' them.
    ''' </summary>
    Public strpes, strcd, strnm As String

    ''' <summary>
    ''' As an Integer field, intfprint holds 0 until something assigns it.
    ''' </summary>
    Public intfprint As Integer
End Class
