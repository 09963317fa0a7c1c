Imports Infragistics.Win.UltraWinGrid
Imports Infragistics
Imports Infragistics.Win
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinEditors
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents DataColumn49 As System.Data.DataColumn
    ''' <summary>
    ''' Each DataColumn field is declared WithEvents, so any handler written with a Handles clause
    ''' on it is attached whenever the field is assigned and moves to the new instance if the field
    ''' is reassigned; the numbered names run on from DataColumn49 and must stay unique within the
    ''' class.
    ''' </summary>
    Friend WithEvents DataColumn50 As System.Data.DataColumn
    Friend WithEvents DataColumn51 As System.Data.DataColumn
    Friend WithEvents DataColumn52 As System.Data.DataColumn
    Friend WithEvents DataColumn53 As System.Data.DataColumn
    Friend WithEvents DataColumn54 As System.Data.DataColumn
    Friend WithEvents DataColumn55 As System.Data.DataColumn
    Friend WithEvents DataColumn56 As System.Data.DataColumn
    Friend WithEvents DataColumn57 As System.Data.DataColumn
    Friend WithEvents DataColumn58 As System.Data.DataColumn
    Friend WithEvents DataColumn59 As System.Data.DataColumn
    Friend WithEvents DataColumn60 As System.Data.DataColumn
    Friend WithEvents DataColumn61 As System.Data.DataColumn
    Friend WithEvents DataColumn62 As System.Data.DataColumn
    Friend WithEvents DataColumn63 As System.Data.DataColumn
    Friend WithEvents DataColumn64 As System.Data.DataColumn
    Friend WithEvents DataColumn65 As System.Data.DataColumn
    Friend WithEvents DataColumn66 As System.Data.DataColumn
    Friend WithEvents DataColumn67 As System.Data.DataColumn
    Friend WithEvents DataColumn68 As System.Data.DataColumn
    Friend WithEvents DataColumn69 As System.Data.DataColumn
    Friend WithEvents DataColumn70 As System.Data.DataColumn
    Friend WithEvents DataColumn71 As System.Data.DataColumn
    Friend WithEvents DataColumn72 As System.Data.DataColumn
    Friend WithEvents DataColumn73 As System.Data.DataColumn
    Friend WithEvents DataColumn74 As System.Data.DataColumn
    Friend WithEvents DataColumn75 As System.Data.DataColumn
    Friend WithEvents DataColumn76 As System.Data.DataColumn
    Friend WithEvents DataColumn77 As System.Data.DataColumn
    Friend WithEvents DataColumn78 As System.Data.DataColumn
    Friend WithEvents DataColumn79 As System.Data.DataColumn
    Friend WithEvents DataColumn80 As System.Data.DataColumn
    Friend WithEvents DataColumn81 As System.Data.DataColumn
    Friend WithEvents DataColumn82 As System.Data.DataColumn
    Friend WithEvents DataColumn83 As System.Data.DataColumn
    Friend WithEvents DataColumn84 As System.Data.DataColumn
    Friend WithEvents DataColumn85 As System.Data.DataColumn
    Friend WithEvents DataColumn86 As System.Data.DataColumn
    Friend WithEvents DataColumn87 As System.Data.DataColumn
    Friend WithEvents DataColumn88 As System.Data.DataColumn
    Friend WithEvents DataColumn89 As System.Data.DataColumn
    Friend WithEvents DataColumn90 As System.Data.DataColumn
    Friend WithEvents DataColumn91 As System.Data.DataColumn
    Friend WithEvents DataColumn92 As System.Data.DataColumn
    Friend WithEvents DataColumn93 As System.Data.DataColumn
    Friend WithEvents DataColumn94 As System.Data.DataColumn
    Friend WithEvents DataColumn95 As System.Data.DataColumn
    ''' <summary>
    ''' The buttons are WithEvents so that Click handlers can bind through Handles clauses;
    ''' assigning another Button instance to one of these fields moves those handlers onto the new
    ''' instance.
    ''' </summary>
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents BtnSearchW As System.Windows.Forms.Button
    ''' <summary>
    ''' TBoxNoFaktur is a plain TextBox while TBoxNoFaktur1 below is a MaskedTextBox, so text read
    ''' from the two can differ in format even for the same entry.
    ''' </summary>
    Friend WithEvents TBoxNoFaktur As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Btnedit As System.Windows.Forms.Button
    ''' <summary>
    ''' CBoxLunas exposes Checked as a Boolean; if ThreeState is enabled, CheckState can also be
    ''' Indeterminate, which Checked reports as True.
    ''' </summary>
    Friend WithEvents CBoxLunas As System.Windows.Forms.CheckBox
    Friend WithEvents BtnGT As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' A MaskedTextBox returns its Text according to its TextMaskFormat, so the mask's literal and
    ''' prompt characters may or may not appear in the value read from it; code that compares or
    ''' stores that text depends on the setting chosen for this control.
    ''' </summary>
    Friend WithEvents TBoxNoFaktur1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' DTINV1 and GridInvSU are held as fields, so every method of the form reaches the same
    ''' DataTable and grid instances.
    ''' </summary>
    Friend WithEvents DTINV1 As System.Data.DataTable
    Friend WithEvents GridInvSU As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DataColumn96 As System.Data.DataColumn
    Friend WithEvents DataColumn97 As System.Data.DataColumn
    Friend WithEvents DataColumn98 As System.Data.DataColumn
    Friend WithEvents DataColumn99 As System.Data.DataColumn
    Friend WithEvents DataColumn100 As System.Data.DataColumn
    Friend WithEvents DataColumn101 As System.Data.DataColumn
    Friend WithEvents DataColumn102 As System.Data.DataColumn
    Friend WithEvents DataColumn103 As System.Data.DataColumn
    Friend WithEvents DataColumn104 As System.Data.DataColumn
    Friend WithEvents DataColumn105 As System.Data.DataColumn
    Friend WithEvents DataColumn106 As System.Data.DataColumn
    Friend WithEvents DataColumn107 As System.Data.DataColumn
    Friend WithEvents DataColumn108 As System.Data.DataColumn
    Friend WithEvents DataColumn109 As System.Data.DataColumn
    Friend WithEvents DataColumn110 As System.Data.DataColumn
    Friend WithEvents DataColumn111 As System.Data.DataColumn
    Friend WithEvents DataColumn112 As System.Data.DataColumn
    Friend WithEvents DataColumn113 As System.Data.DataColumn
    Friend WithEvents DataColumn114 As System.Data.DataColumn
    Friend WithEvents DataColumn115 As System.Data.DataColumn
    Friend WithEvents DataColumn116 As System.Data.DataColumn
    Friend WithEvents DataColumn117 As System.Data.DataColumn
    Friend WithEvents DataColumn118 As System.Data.DataColumn
    Friend WithEvents DataColumn119 As System.Data.DataColumn
    Friend WithEvents DataColumn120 As System.Data.DataColumn
    Friend WithEvents DataColumn121 As System.Data.DataColumn
    Friend WithEvents DataColumn122 As System.Data.DataColumn
    ''' <summary>
    ''' TBoxKet2 and TBoxKet1 are separate text boxes; nothing in the declarations ties either one
    ''' to OldStrKet1 or OldStrKet2, so any such pairing exists only in the code that reads and
    ''' writes them.
    ''' </summary>
    Friend WithEvents TBoxKet2 As System.Windows.Forms.TextBox
    Friend WithEvents TBoxKet1 As System.Windows.Forms.TextBox
    Friend WithEvents BtnFaktur As System.Windows.Forms.Button
    Friend WithEvents DataColumn123 As System.Data.DataColumn
    Friend WithEvents DataColumn124 As System.Data.DataColumn
    Friend WithEvents BtnExcel As System.Windows.Forms.Button
    Friend WithEvents BtnExcel1 As System.Windows.Forms.Button
    Friend WithEvents BtnBulk As System.Windows.Forms.Button

    ''' <summary>
    ''' Fields declared with Dim at class level are Private. A Boolean field starts as False, so any
    ''' test on boobaru before its first assignment takes the False branch.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' These strings start as Nothing rather than holding text; calling a String method such as
    ''' Trim on one before it is assigned throws NullReferenceException.
    ''' </summary>
    Dim mySQL As String
    Dim strpes As String
    Dim strformcode As String
    Dim strkdcbg As String
    ''' <summary>
    ''' One command and one SQL string are shared across the whole form. Text or parameters left by
    ''' one method stay in place for the next user of the field, so each use must set them fully
    ''' before executing.
    ''' </summary>
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' The Old fields keep each value as it stood when the record was loaded, before the user
    ''' changes it. They must be reset on every load or clear. If they are not, a save after
    ''' switching invoices compares against, or targets, the previous invoice.
    ''' </summary>
    Dim OldDTPTgl As Date
    ''' <summary>
    ''' StrTipe lacks the Old prefix and is separate from OldStrTipe, so resetting one on load or
    ''' clear does not reset the other.
    ''' </summary>
    Dim StrTipe As String
    Dim OldStrdst As String
    Dim OldStrNo As String
    Dim OldStrTipe As String
    Dim OldStrCons As String
    Dim OldStrRefno As String
    ''' <summary>
    ''' OldStrNoFak and OldStrNoFak1 are two separate fields, so each has to be captured and reset
    ''' on its own; updating only one leaves the other holding the previous record's value.
    ''' </summary>
    Dim OldStrNoFak As String
    Dim OldStrtypepelanggan As String
    Dim OldStrpelanggan As String
    Dim OldStrsales As String
    Dim OldStrJenis As String
    Dim OldStrwil As String
    Dim OldStrKet As String
    Dim OldStrKet1 As String
    Dim OldStrKet2 As String
    Dim OldStrJnsSales As String
    Dim OldStrNoFak1 As String
    ''' <summary>
    ''' OldIntTop is an Integer and starts at 0, so before any load it cannot be told apart from a
    ''' stored value of zero.
    ''' </summary>
    Dim OldIntTop As Integer
    ''' <summary>
    ''' Money is held as Decimal rather than Double so that sums stay exact. Here 0.1 plus 0.2 gives
    ''' exactly 0.3, where Double would give 0.30000000000000004. These fields match the Decimal
    ''' Value of the currency editors.
    ''' </summary>
    Dim OldDecGtotal As Decimal
    ''' <summary>
    ''' Decimal equality compares value, not scale: 100.50D = 100.5D is True, so comparing an Old
    ''' field with an editor value does not report a change when only trailing zeros differ. Like
    ''' OldDecGtotal, these fields start at 0D.
    ''' </summary>
    Dim OldDecDis As Decimal
    Dim OldDecDisA As Decimal
    Dim OldDecCash As Decimal
    Dim OldDecEbank As Decimal
    Dim OldDecCredit As Decimal
    Dim OldDecCek As Decimal
    Dim OldDecGtotalSEV As Decimal
    Dim OldDecNtotalSEV As Decimal
    ''' <summary>
    ''' OldnikKacab starts as Nothing until assigned. The VB = operator treats Nothing and an empty
    ''' string as equal, but String.Equals does not, so the comparison used against this and the
    ''' other Old strings decides whether an unloaded field counts as changed.
    ''' </summary>
    Dim OldnikKacab As String
End Class
