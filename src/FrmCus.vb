' Declares the designer-generated half of a Windows Forms form: a grid, buttons, labels, a text
' box and data columns, plus form-level state that includes a MySQL connection, command and query
' text, a set of Old-prefixed string and date fields, DataTables and two UltraCombo controls. The
' constructor runs InitializeComponent. Dispose releases the component container before the base
' form cleans up.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinMaskedEdit
Imports LumenWorks
Imports LumenWorks.Framework.IO.Csv
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmCus
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach to these controls.
    ''' </summary>
    Friend WithEvents DataColumn40 As System.Data.DataColumn
    Friend WithEvents GrdUnitI As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents BtnExell1 As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents DataColumn41 As System.Data.DataColumn
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TBoxEmail As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Field initializers like these run when the form object is constructed, before the
    ''' constructor body calls InitializeComponent.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim NorneMexTra1 As New ObteNiaTra
    Dim boobaru As Boolean

    ''' <summary>
    ''' The connection starts with no connection string and unopened, so it must be configured
    ''' before any command uses it.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Private strpes As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' Until assigned, the string fields here are Nothing and the two Date fields hold
    ''' Date.MinValue.
    ''' </summary>
    Dim OldStrkode As String
    Dim OldStrNama As String
    Dim OldStrKat As String
    Dim OldStrSales As String
    Dim OldStrWil As String
    Dim OldStrNPWP As String
    Dim OldStralamat As String
    Dim OldStrKota As String
    Dim OldStrPos As String
    Dim OldStrTlp As String
    Dim OldStrFax As String
    Dim OldStrPerson As String
    Dim OldStrHP As String
    Dim OldStrWeb As String
    Dim OldStrEmail As String
    Dim OldStrPPemilik As String
    Dim OldStrPAlamat As String
    Dim OldStrPKota As String
    Dim OldStrPPos As String
    Dim OldStrPTlp As String
    Dim OldStrPFax As String
    Dim OldStrPHP As String
    Dim OldStrPSIM As String
    Dim OldStrPTmp As String
    Dim OldStrPJK As String
    Dim OldStrPAgama As String
    Dim OldStrPIbu As String
    Dim OldStrIDOpr As String
    Dim OldStrIsatSvr As String
    Dim OldStrHarga As String
    Dim OldDtpGabung As Date
    Dim OldDtPTLhr As Date
    Dim OldStrRtrw As String
    Dim OldStrKelurahan As String
    Dim OldStrKecamatan As String
    Dim OldStrnorekGL As String


    ''' <summary>
    ''' Each table starts with no columns and no rows.
    ''' </summary>
    Dim DtSJenis As New DataTable
    Dim DtSMsisdn1 As New DataTable
    Dim DtWilayah As New DataTable
    Dim Dtprice As New DataTable

    Dim CboSJenis As New UltraCombo
    Dim CboSMsisdn1 As New UltraCombo

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees MyBase.Dispose runs even if disposing the container throws.
        Try
            ' Managed components are released only on an explicit Dispose call, never on the
            ' finalizer path where disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
