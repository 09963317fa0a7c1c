' Declares the controls of a print form: two date pickers, two masked invoice boxes, a grid-based
' combo, three radio buttons, two check boxes and a checked list as inputs, with a Crystal report
' viewer for output. Dispose releases the designer's component container before the base form
' does. A few fields hold query text, a MySQL command and public values that other code can set.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPjCabangPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is skipped when Dispose runs from the finalizer (disposing is False)
            ' or when no container was assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is still disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TBoxInvB As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TBoxInvA As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Lbltgldr As System.Windows.Forms.Label
    Friend WithEvents Lbltglke As System.Windows.Forms.Label
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ErrProv As ErrorProvider
    Friend WithEvents TTips As ToolTip
    Friend WithEvents Label10 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents CboTampilan As ComboBox
    Friend WithEvents DTpTglA As DateTimePicker
    Friend WithEvents DTpTglB As DateTimePicker
    Friend WithEvents Master_branchBindingSource As BindingSource
    Friend WithEvents CboPlg As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents RBtnCab As RadioButton
    Friend WithEvents RBtnSupp As RadioButton
    Friend WithEvents RBtnCust As RadioButton
    Friend WithEvents ChkSev As CheckBox
    Friend WithEvents ChkFisik As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ChkLPlg As CheckedListBox

    Private mySQL, StrCabang, StrPlg, StrSup, strnmcode, JCode As String
    Private myCommand As MySqlCommand
    ''' <summary>
    ''' Unlike the private fields above, these are Public, so code outside the form can read or
    ''' write them.
    ''' </summary>
    Public strpes, strcd, strnm As String
    Public intfprint As Integer

End Class
