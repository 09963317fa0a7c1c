Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmInvTSev
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fields are declared WithEvents so that handlers declared with a Handles clause attach
    ''' automatically when the designer assigns each control. Friend lets other code in the same
    ''' assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents LblTgl2 As System.Windows.Forms.Label
    Friend WithEvents DtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblTgl1 As System.Windows.Forms.Label
    Friend WithEvents DtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents CboSDe As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LblSales As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnCon As System.Windows.Forms.Button
    Friend WithEvents TBoxPin As System.Windows.Forms.MaskedTextBox
    Friend WithEvents BtnSaldo As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GridInv As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' DSINV and DTSEV are created and wired by InitializeComponent, like the numbered DataColumn
    ''' fields around them, so renaming or removing one must be matched in the designer code.
    ''' </summary>
    Friend WithEvents DSINV As System.Data.DataSet
    Friend WithEvents DTSEV As System.Data.DataTable
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn76 As System.Data.DataColumn
    Friend WithEvents DataColumn78 As System.Data.DataColumn
    Friend WithEvents DataColumn79 As System.Data.DataColumn
    Friend WithEvents DataColumn80 As System.Data.DataColumn
    Friend WithEvents DataColumn81 As System.Data.DataColumn
    Friend WithEvents DataColumn88 As System.Data.DataColumn
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents RTBoxSum As System.Windows.Forms.RichTextBox
    Friend WithEvents RTBoxAt As System.Windows.Forms.RichTextBox
    Friend WithEvents CBoxPort As System.Windows.Forms.ComboBox
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    ''' <summary>
    ''' As a WithEvents timer, any Tick handler bound with Handles fires only while the timer is
    ''' enabled.
    ''' </summary>
    Friend WithEvents timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents RBtnLvl2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnLvl1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents TBoxDAE As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TBoxDBS As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TBoxDelayAI As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TBoxModemWaitLimit As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CBoxModemSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CboSales As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents cMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SetSuksesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChkBoxSMS As System.Windows.Forms.CheckBox
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn

    ''' <summary>
    ''' These tables are created empty when the form is constructed, before InitializeComponent
    ''' runs, so code reading them never sees Nothing, only zero rows until they are filled.
    ''' </summary>
    Dim DtSde As New DataTable
    Dim DtTld As New DataTable
    Dim DtProduc As New DataTable
    Dim DtSales As New DataTable
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Starts as False and keeps that value until some code sets it.
    ''' </summary>
    Dim BooTopup As Boolean
    ''' <summary>
    ''' mySQL and myCommand are form-level, so a method that assigns myCommand replaces whatever
    ''' command an earlier method left there. myCommand is Nothing until first assigned.
    ''' </summary>
    Dim mySQL As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' The port object is declared but not created here, so it stays Nothing until assigned, and
    ''' any use before then raises a NullReferenceException.
    ''' </summary>
    Public m_objComport As ACOMPORTLib.ComPort
    Dim strResult As String
    Dim strfile_nm_sum As String 'save file log for sum
    Dim strfile_nm_at As String 'save file log for just a log
    'declare text box for checking purpose
    Dim TboxResp As New TextBox
    ''' <summary>
    ''' These public integers start at 0 until assigned. Code that waits or delays by them before
    ''' they are set would therefore wait for no time at all.
    ''' </summary>
    Public intmodem_wait_limit As Integer
    Public intdelay_after_init As Integer
    Public intdelay_before_send As Integer
    Public intdelay_after_execute As Integer
    Public intmodemspeed As Integer
    ''' <summary>
    ''' Public, so code outside the form can read or set it. It defaults to False.
    ''' </summary>
    Public BooStatus As Boolean

    ''' <summary>
    ''' Field initializers such as the New DataTable ones run before InitializeComponent, which
    ''' builds and lays out every designer control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form dispose run even if disposing the component
        ' container throws.
        Try
            ' When called from finalization (disposing False), managed components are left alone,
            ' and only the base class cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
