' Windows Forms window whose designer half declares the controls and whose field block holds
' shared state: a MySQL connection, command and SQL text, several empty DataTables, and
' Old-prefixed fields. The constructor builds the controls through InitializeComponent. Dispose
' releases the designer container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmGaji
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form's Dispose run even if releasing the container throws.
        Try
            ' Components are released only on an explicit Dispose call, not on the finalizer path,
            ' and only when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CBoHitTHRKar As System.Windows.Forms.ComboBox
    Friend WithEvents CBoxSetKomp2 As System.Windows.Forms.CheckBox
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents ChkBoxHResign As System.Windows.Forms.CheckBox
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents TreeInfo As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents DtpHitThr As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblRemoveFlag As System.Windows.Forms.Label
    Friend WithEvents DtpHitThrbyr As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CBoxSetKomp3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBoxSetKomp4 As System.Windows.Forms.CheckBox
    Friend WithEvents DtpGjTbhTHR As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CMenuPrintSlip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PrintSlipGajiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TBoxDs As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor

    ''''''''''CALLING CLASS''''''''''''''
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean

    ''' <summary>
    ''' One connection object is created with each form instance and lives as long as the form.
    ''' </summary>
    Private mycn As New MySql.Data.MySqlClient.MySqlConnection
    Private mySQL As String
    Private strpes As String
    Private myCommand As MySql.Data.MySqlClient.MySqlCommand

    ''' <summary>
    ''' Each table starts empty, so reading one before it is filled gives zero rows rather than
    ''' Nothing.
    ''' </summary>
    Private DtBra As New DataTable
    Private DtDep As New DataTable
    Private DtHitungSal As New DataTable
    Private DtKomGaji As New DataTable
    Private DtPeriodeHitung As New DataTable
    Private DtDS As New DataTable
    ''' <summary>
    ''' This combo is not declared WithEvents, so Handles clauses cannot bind to its events.
    ''' </summary>
    Private CBoHitungSal As New Infragistics.Win.UltraWinGrid.UltraCombo

    ''' <summary>
    ''' Until they are assigned, strings here hold Nothing, integers 0 and the Date field
    ''' Date.MinValue.
    ''' </summary>
    Private StrSetKompCode As String
    Private OldStrSetKomNama As String
    Private OldStrSetKomFak As String
    Private OldStrSeKomHrKrj As String
    Private OldStrSETKomStat As String
    Private OldStrGjGjKd As String
    Private OldStrGjGjFak As String
    Private OldStrGjGjHrKrj As String
    Private OldDtGjGjtgl As Date
    Private OldIntGjGjJlh As Integer
    Private OldStrGjTbhKd As String
    Private OldStrGjTbhKet As String
    Private OldIntGjTbhYr As Integer
    Private OldIntGjTbhMon As Integer
    Private OldIntGjTbhJlh As Integer

    Private strcompany As String
    Private strcabang As String

    ''' <summary>
    ''' Field initializers such as the DataTables run before InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
