' Sets up a month-end closing form and runs the closing on request. On load it checks form rights,
' builds a six-column period table, binds it to both period dropdowns so only the first column
' shows, and calls Period. After a Yes confirmation, the OK button calls BukuBesar and then
' Period. DtPeriod is shared by both dropdowns, so its columns must exist before either is bound.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Windows.Forms.Form


Partial Public Class FrmClosingGL
    Inherits System.Windows.Forms.Form

    Private Sub FrmClosingGL_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        ' Rights are rechecked whenever the form regains focus, not only on load, using the same
        ' group and form code as the load handler.
        EMCorpuser1.F_frmrights(strgrp, "gl4")
    End Sub

    Private Sub FrmClosingGL_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "gl4")
        TTips.SetToolTip(CboPeriode, "Pilih Periode yang akan di closing")
        TTips.SetToolTip(BtnOk, "Tekan Tombol ini maka proses Closing akan dimulai")
        TTips.SetToolTip(BtnExit, "Tekan Tombol ini untuk keluar dari Closing")

        ' Only the two date columns get a type; the others keep the DataColumn default of String.
        ' Columns are added by position, so the hidden indexes 1 to 5 below depend on this order.
        Dim Colprd, Colyear, ColMonth, Colsdate, Colledate, Colstatus As New DataColumn
        With Colprd
            .Caption = "Periode"
        End With
        With Colyear
            .Caption = "Tahun"
        End With
        With ColMonth
            .Caption = "Bulan"
        End With
        With Colsdate
            .Caption = "Awal Periode "
            .DataType = Type.GetType("System.DateTime")
        End With
        With Colledate
            .Caption = "Akhir Periode"
            .DataType = Type.GetType("System.DateTime")
        End With
        With Colstatus
            .Caption = "Status"

        End With
        DtPeriod.Columns.Add(Colprd)
        DtPeriod.Columns.Add(Colyear)
        DtPeriod.Columns.Add(ColMonth)
        DtPeriod.Columns.Add(Colsdate)
        DtPeriod.Columns.Add(Colledate)
        DtPeriod.Columns.Add(Colstatus)

        CboPeriode.DataSource = DtPeriod
        CboPeriode.DisplayLayout.Bands(0).Columns(0).Width = 350
        CboPeriode.DisplayLayout.Bands(0).Columns(1).Hidden = True
        CboPeriode.DisplayLayout.Bands(0).Columns(2).Hidden = True
        CboPeriode.DisplayLayout.Bands(0).Columns(3).Hidden = True
        CboPeriode.DisplayLayout.Bands(0).Columns(4).Hidden = True
        CboPeriode.DisplayLayout.Bands(0).Columns(5).Hidden = True

        CboPeriode1.DataSource = DtPeriod
        CboPeriode1.DisplayLayout.Bands(0).Columns(0).Width = 350
        CboPeriode1.DisplayLayout.Bands(0).Columns(1).Hidden = True
        CboPeriode1.DisplayLayout.Bands(0).Columns(2).Hidden = True
        CboPeriode1.DisplayLayout.Bands(0).Columns(3).Hidden = True
        CboPeriode1.DisplayLayout.Bands(0).Columns(4).Hidden = True
        CboPeriode1.DisplayLayout.Bands(0).Columns(5).Hidden = True

        TabC.Tabs(1).Visible = False
        ' The second tab is shown only when intspecial is exactly 1.
        If intspecial = 1 Then
            TabC.Tabs(1).Visible = True
        End If
        ' Period is called only after both dropdowns are bound and their columns configured.
        Period()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        If CboPeriode.Text = "" Then
            MessageBox.Show("Pilih Periode yang akan di Open Transaksinya")
            Exit Sub
        Else
            If MessageBox.Show("CLosing mau dilanjutkan ??", "Closing Bulanan", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                ' Hiding the button while BukuBesar and Period run stops a second click
                ' mid-closing; it reappears only if both return normally.
                BtnOk.Visible = False
                BukuBesar()
                Period()
                BtnOk.Visible = True
                MessageBox.Show("Closing Selesai")
            End If
        End If
        ' This clears the selection after a confirmed or declined run, but not after the
        ' empty-selection warning, because Exit Sub skips this line.
        CboPeriode.Text = ""
    End Sub

End Class
