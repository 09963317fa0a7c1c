''' <summary>
''' The part of FrmPO that its other files read and none holds: the constructor and Dispose of the
''' designer's component list, and the screen's lists and the "Old" values of a loaded order that
''' Load, FTampil1 and PSaved compare against.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPO
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim EMCorpuser1 As New NorneMexUser
    Dim strformcode As String
    ' Supplier and branch lists of the combos: name in column 0, code in column 1.
    Dim DtSup As New DataTable, DtCab As New DataTable
    Dim DsSup As New DataSet, DsCab As New DataSet
    Dim OldStrNo, OldstrPO, OldstrSup, OldstrJenis, OldStrPPNTipe, OldStrJnsPO As String
    Dim OldDTPTgl As Date
    Dim Oldintlama As Integer
    Dim OldDecDis, OldDecDisA, OldDecByr As Decimal

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
