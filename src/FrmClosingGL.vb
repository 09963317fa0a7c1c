' Declares the designer-side part of a Windows Forms dialog: two matching sets of controls (group
' box, period combo, OK and Exit buttons, progress bar, rich text box, labels) inside a tab
' control, plus public fields the form's other code and its callers share. The constructor builds
' the controls, and Dispose releases the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmClosingGL
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other parts of this partial class attach handlers with Handles clauses; each
    ''' field stays Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CboPeriode As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents PgrBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RTBoxSql As System.Windows.Forms.RichTextBox
    Friend WithEvents FBrwD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TabC As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' These controls mirror the earlier set type for type, told apart by the trailing 1.
    ''' </summary>
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CboPeriode1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents BtnExit1 As System.Windows.Forms.Button
    Friend WithEvents BtnOk1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label

    ''' <summary>
    ''' Created eagerly, so DtPeriod is never Nothing when first read.
    ''' </summary>
    Public DtPeriod As New DataTable
    Public EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' These strings stay Nothing until something assigns them.
    ''' </summary>
    Public Strlrthnberjalan As String
    Public Strlrthnditahan As String
    Public strkodeequitas As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base form is disposed even if releasing components throws.
        Try
            ' Components are released only on explicit disposal, and only if the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
