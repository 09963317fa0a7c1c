' Handlers for a report-options form. Each radio button's CheckedChanged handler shows the
' checkboxes that belong to that report type, then hides and unchecks the rest so hidden choices
' cannot carry into the report. Load and GotFocus both apply form rights under the same key. Load
' also sets tooltips and sizes the form against its MDI parent.
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.Odbc
Imports System.Data.oledb


Partial Public Class FrmPjSEVPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This handler only acts when RBTLD becomes checked. When it is unchecked, the checkbox state
    ''' stays as it was until the newly checked radio's handler resets it.
    ''' </summary>
    Private Sub RBTLD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBTLD.CheckedChanged
        If RBTLD.Checked = True Then
            CBSDC.Visible = True
            CBSDE.Visible = True
            CBTLD.Visible = True
            Label3.Visible = True
            CBRSC.Visible = False
            CBRSE.Visible = False
            CBSDC1.Visible = False
            CBSDE1.Visible = False
            CBEU.Visible = False
            CBRSC.Checked = False
            CBRSE.Checked = False
            CBEU.Checked = False
            CBSDC1.Checked = False
            CBSDE1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the RBTLD handler for the other checkbox set. CBSDC1 and CBSDE1 are shown and left
    ''' at their current values rather than cleared.
    ''' </summary>
    Private Sub RBSD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBSD.CheckedChanged
        If RBSD.Checked = True Then
            CBRSC.Visible = True
            CBRSE.Visible = True
            CBSDC1.Visible = True
            CBSDE1.Visible = True
            Label3.Visible = True
            CBSDC.Visible = False
            CBSDE.Visible = False
            CBTLD.Visible = False
            CBEU.Visible = False
            CBSDC.Checked = False
            CBSDE.Checked = False
            CBEU.Checked = False
            CBTLD.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Only CBEU stays visible, and it is forced checked. This means the RBRS choice always reaches
    ''' the report with that option on.
    ''' </summary>
    Private Sub RBRS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBRS.CheckedChanged
        If RBRS.Checked = True Then
            CBEU.Visible = True
            Label3.Visible = True
            CBSDC1.Visible = False
            CBSDE1.Visible = False
            CBSDC.Visible = False
            CBSDE.Visible = False
            CBRSC.Visible = False
            CBRSE.Visible = False
            CBSDC.Checked = False
            CBSDE.Checked = False
            CBTLD.Visible = False
            CBRSC.Checked = False
            CBRSE.Checked = False
            CBSDC1.Checked = False
            CBSDE1.Checked = False
            CBTLD.Checked = False
            CBEU.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other radio handlers, this one also acts on uncheck. Checking it swaps the
    ''' invoice-range inputs for the server, non-server and operator boxes. Unchecking swaps them
    ''' back. Label3 and the other checkboxes are then restored by whichever radio handler fires for
    ''' the new selection.
    ''' </summary>
    Private Sub RBSDeRekap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBSDeRekap.CheckedChanged
        If RBSDeRekap.Checked Then
            CBRSC.Visible = False
            CBRSE.Visible = False
            CBSDC1.Visible = False
            CBSDE1.Visible = False
            Label3.Visible = False
            CBSDC.Visible = False
            CBSDE.Visible = False
            CBEU.Visible = False
            CBSDC.Checked = False
            CBSDE.Checked = False
            CBTLD.Visible = False
            CBEU.Checked = False
            Label5.Visible = False
            Label6.Visible = False
            TBoxInvA.Visible = False
            TBoxInvB.Visible = False
            CBoxServer.Visible = True
            CBoxNonServer.Visible = True
            CBoxOperator.Visible = True
        Else
            CBoxServer.Visible = False
            CBoxNonServer.Visible = False
            CBoxOperator.Visible = False
            Label5.Visible = True
            Label6.Visible = True
            TBoxInvA.Visible = True
            TBoxInvB.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Rights are reapplied every time the form regains focus, using the same key as in Load.
    ''' </summary>
    Private Sub FrmPjSEVPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "LapPjlPenjualanSEV")
    End Sub

    Private Sub FrmPjSEVPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "LapPjlPenjualanSEV")
        TTips.SetToolTip(DTpTglA, "Tampilkan Laporan Dari Tanggal")
        TTips.SetToolTip(DTpTglB, "Tampilkan Laporan Sampai Tanggal")
        TTips.SetToolTip(TBoxInvA, "<INPUT Nomor Invoice> Tampilkan Laporan Dari Nomor Invoice" & vbCrLf & "<RightMouse> OR <F1> Daftar Nomor Invoice")
        TTips.SetToolTip(TBoxInvB, "<INPUT Nomor Invoice> Tampilkan Laporan Sampai Nomor Invoice" & vbCrLf & "<RightMouse> OR <F1> Daftar Nomor Invoice")
        TTips.SetToolTip(BtnPreview, "Tampilkan Laporan")
        TTips.SetToolTip(Btnexit, "Keluar Atau Selesai")

        ' The form must be opened as an MDI child of FrmMain. Otherwise the cast fails or
        ' xMainMenu is Nothing, and reading Width throws.
        Dim xMainMenu As FrmMain
        xMainMenu = CType(Me.MdiParent, FrmMain)
        Call Isinmcode()
        ' Width is capped at 900 and height is fixed at 504. For example, a parent 1200 wide gives
        ' 900×504, and a parent 800 wide gives 800×504.
        If xMainMenu.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(xMainMenu.Width, 504)
        End If

    End Sub

End Class
