' Handles three GridKeluar events. Activating a cell shows a key hint for columns 1 to 3 in the
' main window's status bar. Editing a cell may enable toolbar tool 1 and re-runs PValStok for
' columns 1 to 4. Clicking a cell button opens FrmNoSeri with the active row's data and may write
' back a quantity and the transaction number.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinCalendarCombo
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class FrmKeluar
    Inherits System.Windows.Forms.Form

    Private Sub GridKeluar_AfterCellActivate(sender As Object, e As System.EventArgs) Handles GridKeluar.AfterCellActivate
        ' The cast assumes the form is an MDI child of FrmMain; any column other than 1, 2 or 3
        ' clears the hint.
        Select Case GridKeluar.ActiveCell.Column.Index

            Case 1
                CType(MdiParent, FrmMain).StBar.Panels(0).Text = "<RIGHTMOUSE> Or <F1> Daftar Produk; <F3> Daftar Stok Semua Barang"

            Case 2, 3
                CType(MdiParent, FrmMain).StBar.Panels(0).Text = "<RIGHTMOUSE> Or <F1> Daftar Stok Barang"
            Case Else
                CType(MdiParent, FrmMain).StBar.Panels(0).Text = ""
        End Select
    End Sub

    Private Sub GridKeluar_CellChange(sender As Object, e As CellEventArgs) Handles GridKeluar.CellChange

        If e.Cell.DataChanged Then
            ' Rows with column 8 equal to 1 go through the intCreate check. Other rows go through
            ' the intEdit check, which also sets column 9 to 1. An OldStrdst of "006" blocks both.
            If GridKeluar.ActiveRow.Cells(8).Value = 1 Then
                If intCreate = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    GridKeluar.ActiveRow.Cells(9).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If

            If e.Cell.Column.Index = 1 Or e.Cell.Column.Index = 2 Or e.Cell.Column.Index = 3 Or e.Cell.Column.Index = 4 Then
                PValStok()
            End If
        End If


    End Sub
    Private Sub GridKeluar_ClickCellButton(sender As Object, e As CellEventArgs) Handles GridKeluar.ClickCellButton
        If Not IsNothing(GridKeluar.ActiveRow) And GridKeluar.Rows.Count > 0 Then
            ' The dialog opens only when column 6 is 1 and the location in column 3 is filled.
            If CDbl(GridKeluar.ActiveRow.Cells(6).Text.Trim) = 1 Then
                If GridKeluar.ActiveRow.Cells(3).Text.Trim = "" Then
                    MessageBox.Show("Lokasi tidak boleh kosong")
                    Exit Sub
                End If

                Dim myTra As New ObteNiaTra
                Dim mysubs As FrmNoSeri
                Dim myret As Integer

                ' A number is generated only when TBoxNo is empty; Integer.Parse below throws on
                ' non-numeric text.
                If TBoxNo.Text.Trim = "" Then
                    myret = myTra.F_Generate(strgbra, strformcode)
                    TBoxNo.Text = myret
                End If

                mysubs = New FrmNoSeri
                Dim strstat As String

                strstat = ""

                mysubs.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                mysubs.strformcode = strformcode
                mysubs.strcol = GridKeluar.ActiveRow.Cells(2).Text
                mysubs.strprod = GridKeluar.ActiveRow.Cells(5).Text
                mysubs.strloc = GridKeluar.ActiveRow.Cells(3).Text
                mysubs.strtipe = StrTipe
                mysubs.strpo = ""

                mysubs.stroformcode = strformcode
                mysubs.strocol = GridKeluar.ActiveRow.Cells(2).Text
                mysubs.stroprod = GridKeluar.ActiveRow.Cells(5).Text
                mysubs.stroloc = GridKeluar.ActiveRow.Cells(3).Text
                ' When column 8 is 0, the total is column 4 minus column 15. For example, 10 and 3
                ' give 7.
                If GridKeluar.ActiveRow.Cells(8).Value = 0 Then
                    mysubs.LblTot3.Text = GridKeluar.ActiveRow.Cells(4).Value - GridKeluar.ActiveRow.Cells(15).Value
                Else
                    mysubs.LblTot3.Text = GridKeluar.ActiveRow.Cells(4).Value
                End If


                ' mybrw1 is reset so an earlier call's value is not reused. After the dialog
                ' closes, only a positive whole number replaces column 4 and stamps column 18 with
                ' the transaction number. A value that fails to parse is ignored.
                mybrw1 = "0"
                mysubs.ShowDialog()
                mysubs.Dispose()

                Try
                    If Integer.Parse(mybrw1) > 0 Then


                        GridKeluar.ActiveRow.Cells(4).Value = Integer.Parse(mybrw1)

                        If GridKeluar.ActiveRow.Cells(4).Value > 0 Then
                            GridKeluar.ActiveRow.Cells(18).Value = Integer.Parse(TBoxNo.Text.Trim)
                        Else
                            GridKeluar.ActiveRow.Cells(18).Value = 0
                        End If
                    End If

                Catch ex As Exception

                End Try

            End If
        End If
    End Sub

End Class
