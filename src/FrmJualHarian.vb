' Declares a Windows Forms form, split as a partial class, whose fields here serve every part of
' it: data columns and a button managed by the designer, two helper objects built along with the
' form, a MySQL command with its SQL string, two empty DataTables, and plain string, date and flag
' fields. Nothing here assigns any field beyond its default, so code that reads them relies on
' other parts of the class setting them first.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmJualHarian
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in other parts of the class attach to these columns through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents DataColumn105 As System.Data.DataColumn
    Friend WithEvents DataColumn106 As System.Data.DataColumn
    Friend WithEvents DataColumn107 As System.Data.DataColumn
    Friend WithEvents DataColumn108 As System.Data.DataColumn
    Friend WithEvents DataColumn109 As System.Data.DataColumn
    Friend WithEvents DataColumn110 As System.Data.DataColumn
    Friend WithEvents DataColumn111 As System.Data.DataColumn
    Friend WithEvents DataColumn113 As System.Data.DataColumn
    Friend WithEvents DataColumn112 As System.Data.DataColumn
    Friend WithEvents BtnList As System.Windows.Forms.Button
    Friend WithEvents DataColumn117 As System.Data.DataColumn
    Friend WithEvents DataColumn118 As System.Data.DataColumn
    Friend WithEvents DataColumn119 As System.Data.DataColumn
    Friend WithEvents DataColumn120 As System.Data.DataColumn
    Friend WithEvents DataColumn121 As System.Data.DataColumn
    Friend WithEvents DataColumn122 As System.Data.DataColumn
    Friend WithEvents DataColumn123 As System.Data.DataColumn
    Friend WithEvents DataColumn124 As System.Data.DataColumn
    Friend WithEvents DataColumn125 As System.Data.DataColumn
    Friend WithEvents DataColumn126 As System.Data.DataColumn
    Friend WithEvents DataColumn127 As System.Data.DataColumn
    Friend WithEvents DataColumn128 As System.Data.DataColumn
    Friend WithEvents DataColumn114 As System.Data.DataColumn

    ''' <summary>
    ''' Fields declared with Dim at class level are Private, but every part of this partial class
    ''' can see them. The two helper objects here are created with the form.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    ''' <summary>
    ''' Like the String fields below, this starts as Nothing, not an empty string, until assigned.
    ''' </summary>
    Private mySQL As String
    Dim strpes As String
    Dim strformcode As String
    Private myCommand As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Both tables start with no columns and no rows.
    ''' </summary>
    Dim DtSales As New DataTable
    Dim DtBra As New DataTable
    ''' <summary>
    ''' Holds Date.MinValue until assigned.
    ''' </summary>
    Dim OldDTPTgl As Date
    Dim OldStrdst As String
    Dim OldStrNo As String
    Dim OldStrSales As String
    Dim OldStrKet As String
    Dim strusrsa As String
    Dim strusrmtn1 As String
    Dim strusrmtn2 As String
End Class
