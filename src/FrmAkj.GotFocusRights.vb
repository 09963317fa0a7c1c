' Whenever the form gains focus, it passes the module's strgrp value and the key "pkak" to
' EMCorpuser1.F_frmrights, then sets the toolbar. Tool 2 is always disabled, and tool 3 is enabled
' only when NorneMexMod's intPreview or intPrint equals 1.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.OleDb

Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events.
    ''' </summary>
    Friend WithEvents tboxsukuibu As System.Windows.Forms.TextBox
    Friend WithEvents tboxsukuayah As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents CBoxPPH As System.Windows.Forms.ComboBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents rbtnpelamar4 As System.Windows.Forms.RadioButton
    Friend WithEvents TBoxSnpwp As System.Windows.Forms.TextBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents TboxKaos As System.Windows.Forms.TextBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents rbtnstskaryawan4 As System.Windows.Forms.RadioButton
    Friend WithEvents ChkJHT As System.Windows.Forms.CheckBox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents ChkJP As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Because this runs on every focus gain, it resets tools 2 and 3 each time, replacing any
    ''' state set since the last focus.
    ''' </summary>
    Private Sub FrmAkj_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "pkak")
        TbarM.Tools.Item(2).SharedProps.Enabled = False
        ' Either flag alone is enough. For example, intPreview = 0 and intPrint = 1 enables tool
        ' 3, while any value other than 1 in both disables it.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TbarM.Tools.Item(3).SharedProps.Enabled = True

        Else
            TbarM.Tools.Item(3).SharedProps.Enabled = False
        End If
    End Sub

End Class
