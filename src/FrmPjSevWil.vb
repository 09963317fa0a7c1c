' Designer half of a Windows Forms form: the constructor builds the controls, the WithEvents
' fields hold them (buttons, a date picker, a combo, grids, an Excel exporter and a Crystal
' Reports viewer), and Dispose releases the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPjSevWil
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed cleanup runs only on an explicit Dispose call and only if the container was
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, base disposal still runs even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lbltgldr As System.Windows.Forms.Label
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents DtpTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents CboBra As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnExport As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GrdCLuster As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GrdExcelExp As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter

    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Created empty along with the form, so it is never Nothing.
    ''' </summary>
    Dim DtBra As New DataTable

End Class
