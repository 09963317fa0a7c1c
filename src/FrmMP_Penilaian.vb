Imports Infragistics.Win
Imports System
Imports System.ComponentModel
Imports MySql.Data
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Imports Microsoft.VisualBasic
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Documents.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmMP
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Field initializers run inside New before InitializeComponent, so each form instance builds
    ''' its own NorneMex and NorneMexUser objects.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' The connection is built without a connection string and is not opened here. It needs one
    ''' assigned before Open, and each form instance has its own.
    ''' </summary>
    Dim mycn As New MySqlConnection
    ''' <summary>
    ''' One As clause covers every name in the list, so all three are String and start as Nothing
    ''' rather than an empty string.
    ''' </summary>
    Dim strpes As String
    Dim strformcode As String
    ''' <summary>
    ''' These tables start empty with no columns. Anything bound to them shows nothing until they
    ''' are filled.
    ''' </summary>
    Dim DtDep As New DataTable
    Dim DtJab As New DataTable
    Dim DtBagian As New DataTable

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because every control field
    ''' below stays Nothing until it is assigned there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base Form still releases its handle and child controls even
        ' if disposing the designer components throws.
        Try
            ' On the finalizer path, disposing is False and managed objects must not be touched,
            ' so components is released only on an explicit Dispose. Components can also be
            ' Nothing if no designer component ever created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
