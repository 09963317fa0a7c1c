<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The field initializers below run before this body, so NorneMex1, EMCorpuser1, NorneMexTra1
    ''' and mycn exist before InitializeComponent. Without the InitializeComponent call every
    ''' WithEvents control field would stay Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes base disposal run even if disposing the component container throws, so
        ' the form's handle and child controls are still released.
        Try
            ' disposing is False when called from the finalizer, and other managed objects must
            ' not be touched then. components stays Nothing when the designer added no components,
            ' hence the second check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TBox1s As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button

    ''' <summary>
    ''' These three are created once per form instance and shared by all its handlers, not recreated
    ''' per record.
    ''' </summary>
    Private NorneMex1 As New NorneMex
    Private EMCorpuser1 As New NorneMexUser
    Private NorneMexTra1 As New ObteNiaTra

    Private boobaru As Boolean
    ''' <summary>
    ''' Created without a connection string, so any code that opens it has to set one first. This
    ''' one connection serves every query the form runs.
    ''' </summary>
    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' Dim at class level means Private. mySQL and strpes are overwritten by each use, so their
    ''' value only holds right after it is set.
    ''' </summary>
    Dim mySQL As String
    Dim strpes As String
    ''' <summary>
    ''' Declared without New, so it stays Nothing until a command is assigned.
    ''' </summary>
    Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' The Old fields keep the values of the record last loaded, so a save can tell which fields
    ''' were edited. They live as long as the form, so every load has to overwrite all of them.
    ''' Otherwise a value left from the previous record would be compared against the current one.
    ''' Before any load the strings are Nothing. VB's = on strings treats Nothing like an empty
    ''' string, so an unloaded string compares equal to a blank text box.
    ''' </summary>
    Dim OldStrkode As String
    Dim OldStrNama As String
    Dim OldStralamat As String
    Dim OldStrTlp As String
    Dim OldStrHP As String
    Dim OldStrEmail As String
    Dim OldStrRem As String
    Dim OldStrLevel As String
    Dim OldStrNik As String
    Dim OldStrASls As String
    Dim OldStrYm As String
    Dim OldStrPrestasi As String
    ''' <summary>
    ''' Until assigned these hold Date.MinValue. A DateTimePicker cannot hold that value, so an
    ''' unloaded date never matches its picker and always compares as changed.
    ''' </summary>
    Dim OldDTPtgl As Date
    Dim OldDTPtgl1 As Date
    ''' <summary>
    ''' Decimals start at 0, so before a load a currency editor showing 0 compares as unchanged.
    ''' </summary>
    Dim OldDecTargetB As Decimal
    Dim OldDecTargetI As Decimal
    Dim OldDecAutoDep As Decimal
    Dim OldStrLNama As String
    Dim OldStrPass As String
    Dim OldStrjenis As String
    Dim OldStrnorekGL As String

End Class
