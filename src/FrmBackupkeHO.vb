Imports System.IO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBackupkeHO
    Inherits System.Windows.Forms.Form

    Friend WithEvents RBtnUD2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnUD1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These tables are created once per form instance, so whatever one action loads stays in them
    ''' for later actions on the same form.
    ''' </summary>
    Dim dttabel As DataTable = New DataTable
    Dim dttabel1 As DataTable = New DataTable
    Dim fsInput As FileStream
    Dim fsOutput As FileStream
    ''' <summary>
    ''' A fresh NorneMex instance is made for each form, before InitializeComponent runs.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' The FTP settings start as Nothing, and the port starts at 0, until code assigns them.
    ''' </summary>
    Private StrFtpServerName As String
    Private StrFtpServerUser As String
    Private StrFtpServerPassw As String
    Private StrUpdAll As String
    Private StrUpdDtbs As String
    Private StrUpdSvr As String
    Private IntFtpServerPort As Integer
    ''' <summary>
    ''' This is Public, so code outside this form can read or replace the progress form it refers
    ''' to.
    ''' </summary>
    Public FrmProgress1 As FrmProgress

    ''' <summary>
    ''' All controls declared above stay Nothing until InitializeComponent returns, so any setup
    ''' code must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose still runs if disposing the components throws.
        Try
            ' Managed components are released only on an explicit Dispose, never during
            ' finalization, and only if a container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
