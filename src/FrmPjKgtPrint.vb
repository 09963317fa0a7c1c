' Declares, as one half of a partial Windows form, the controls and fields of a print screen. A
' Crystal Reports viewer sits among filter inputs: combos, date pickers, masked text boxes, check
' boxes and radio buttons. The MySQL command and SQL string fields hold query state shared by the
' form's members. Four public fields let outside code set values on the form. Dispose releases the
' designer's component container and then the base form.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPjKgtPrint
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses, and Friend exposes the controls to the rest of the assembly.
    ''' </summary>
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CboSales As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboTampilan As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TBoxInvB As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TBoxInvA As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DTpTglB As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTpTglA As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbltgldr As System.Windows.Forms.Label
    Friend WithEvents Lbltglke As System.Windows.Forms.Label
    Friend WithEvents ChkBoxCntr As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxEU As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxD1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ChkBoxKgt As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CboWilayah As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CboTeam As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CBPP As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMeminjamkan As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCabang As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMenitipkan As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RBtnSales As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnTeam As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkOperator As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Because these are fields rather than locals, their values persist across method calls for
    ''' the life of the form instance and start as Nothing until assigned.
    ''' </summary>
    Dim mySQL As String
    Dim strTeam As String
    Dim strSls As String
    Dim strWilayah As String
    Dim strnmcode As String
    Dim JCode As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' Any code holding a reference to the form can read or assign these public fields; the strings
    ''' start as Nothing and the integer as 0 until something sets them.
    ''' </summary>
    Public strpes As String
    Public strcd As String
    Public strnm As String
    Public intfprint As Integer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs even if disposing the
        ' component container throws.
        Try
            ' The container is disposed only on an explicit Dispose, when disposing is True, and
            ' not during finalization. The null check covers a form that never created the
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing the same flag on lets the base Form release its own handle and child
            ' controls in the matching mode.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
