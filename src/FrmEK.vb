' Declares the fields of a Windows Forms form. These include designer-placed labels, text boxes,
' Infragistics currency editors, two date pickers and a button, plus MySQL connection, command and
' reader fields and three DataTables. A large set of Old-prefixed integer, string, decimal and
' date fields follows, grouped in numbered runs by suffix.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmEK
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses, and Friend exposes the controls to other code in the same assembly.
    ''' </summary>
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TBoxKSN31 As System.Windows.Forms.TextBox
    Friend WithEvents TBoxKSN21 As System.Windows.Forms.TextBox
    Friend WithEvents TBoxKSN11 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' KSN1 to KSN4 use currency editors, while KSN11, KSN21 and KSN31 above are plain TextBoxes.
    ''' </summary>
    Friend WithEvents TBoxKSN4 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TBoxKSN3 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents TBoxKSN2 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents TBoxKSN1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents BtnList As System.Windows.Forms.Button
    Friend WithEvents DTPTgl1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents DTPTgl2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TBoxGTerakhir As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label58 As System.Windows.Forms.Label

    ''' <summary>
    ''' These New initializers run each time the form is constructed, so every form instance gets
    ''' its own objects.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    ''' <summary>
    ''' The connection, command and reader are only declared here and stay Nothing until assigned.
    ''' </summary>
    Dim mycn As MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim OldStrdst As String
    Dim myCommand As MySqlCommand
    Dim myReader As MySqlDataReader
    ''' <summary>
    ''' Each DataTable starts empty with no columns.
    ''' </summary>
    Dim DtDep As New DataTable
    Dim DtJab As New DataTable
    Dim DtBagian As New DataTable

    Dim OldStrNik As String
    Dim OldStrPenyelia As String

    Dim StrDep As String
    Dim StrBag As String
    Dim StrJab As String

    Dim OldStrJenis As String
    Dim OldStrAlasan As String

    ''' <summary>
    ''' In VB.NET the trailing As applies to every name in the list, so all five variables here are
    ''' Integer.
    ''' </summary>
    Dim OldIntKSK1, OldIntKSK2, OldIntKSK3, OldIntKSK4, OldIntKSK5 As Integer
    Dim OldIntKSR1, OldIntKSR2, OldIntKSR3, OldIntKSR4, OldIntKSR5 As Integer

    Dim OldIntGTerakhir As Integer
    Dim OldDecKSN1, OldDecKSN2, OldDecKSN3, OldDecKSN4, OldDecKSN5 As Decimal

    Dim OldIntKN1, OldIntKN2, OldIntKN3 As Integer
    Dim OldStrKN1, OldStrKN2, OldStrKN3 As String

    Dim OldIntT1, OldIntT2, OldIntT3, OldIntT4, OldIntT5 As Integer
    Dim OldStrT1, OldStrT2, OldStrT3, OldStrT4, OldStrT5 As String

    Dim OldIntI1, OldIntI2, OldIntI3, OldIntI4 As Integer
    Dim OldStrI1, OldStrI2, OldStrI3, OldStrI4 As String

    Dim OldIntPS1, OldIntPS2, OldIntPS3 As Integer
    Dim OldStrPS1, OldStrPS2, OldStrPS3 As String

    ''' <summary>
    ''' This run has three integers but only two strings.
    ''' </summary>
    Dim OldIntPN1, OldIntPN2, OldIntPN3 As Integer
    Dim OldStrPN1, OldStrPN2 As String

    Dim OldStrRPosisi As String
    Dim OldStrPromosi As String
    Dim OldStrPindah As String
    Dim OldStrLatih As String
    Dim OldStrLain As String

    Dim Strstatus As String
    Dim OldIntRGaji As Integer


    ''' <summary>
    ''' Until assigned, these hold the Date type's minimum value.
    ''' </summary>
    Dim OldDtEvl As Date
    Dim OldDtMulai As Date
    Dim OldDtNGaji As Date
    Dim OldDtDiskusi As Date

    ''' <summary>
    ''' Decimal totals start at zero.
    ''' </summary>
    Dim OldDecKSTot As Decimal
    Dim OldDecKNTot As Decimal
    Dim OldDecTTot As Decimal
    Dim OldDecITot As Decimal
    Dim OldDecPSTot As Decimal
    Dim OldDecPNTot As Decimal

End Class
