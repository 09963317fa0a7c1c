' Holds the designer-side declarations of a Windows Forms window. It declares the controls: date
' pickers, a grid bound to an in-memory DataSet, a serial-port COM object, a timer, and masked
' text boxes and combo boxes for modem timing and speed. It also declares the form's working
' state: DataTables, a MySQL command and query string, integer timing settings and status flags.
' The constructor must build the controls before anything touches them, and Dispose releases the
' component container before handing off to the base form.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Drawing.Printing
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmKeluarTSev
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these fields through Handles clauses, and assigning
    ''' a new object to a field moves those handlers to it.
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
    ''' The DataSet, DataTable and DataColumn objects are declared as form components like the
    ''' controls, so they exist as typed fields rather than being built ad hoc.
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
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents RTBoxSum As System.Windows.Forms.RichTextBox
    Friend WithEvents RTBoxAt As System.Windows.Forms.RichTextBox
    Friend WithEvents CBoxPort As System.Windows.Forms.ComboBox
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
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
    Friend WithEvents cMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SetSuksesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChkBoxSMS As System.Windows.Forms.CheckBox
    Friend WithEvents DataColumn10 As System.Data.DataColumn

    ''' <summary>
    ''' These tables are created by field initializers, which run in the constructor before
    ''' InitializeComponent, so they are never Nothing while the form exists.
    ''' </summary>
    Dim DtSde As New DataTable
    Dim DtTld As New DataTable
    Dim DtProduc As New DataTable
    Dim DtSales As New DataTable
    Dim NorneMex1 As New NorneMex
    Dim BooTopup As Boolean
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Being Public with no initializer, the port object stays Nothing until something assigns it.
    ''' </summary>
    Public m_objComport As ACOMPORTLib.ComPort
    Dim strResult As String
    Dim strfile_nm_sum As String
    Dim strfile_nm_at As String
    ''' <summary>
    ''' This TextBox is created in code and not declared WithEvents, so no Handles clause can bind
    ''' to its events.
    ''' </summary>
    Private TboxResp As New TextBox
    ''' <summary>
    ''' These Public timing and speed integers start at 0 until assigned.
    ''' </summary>
    Public intmodem_wait_limit As Integer
    Public intdelay_after_init As Integer
    Public intdelay_before_send As Integer
    Public intdelay_after_execute As Integer
    Public intmodemspeed As Integer
    ''' <summary>
    ''' The Public flag starts as False.
    ''' </summary>
    Public BooStatus As Boolean

    ''' <summary>
    ''' InitializeComponent must run first; until it does, every control field above is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components is Nothing when the designer created no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
