' Event handlers for the account form's sub-sub account, settings and product grid fields, which
' either enable toolbar tool 1 or undo a change, depending on boobaru and the intCreate/intEdit
' flags. Each check compares the control's text against an Old* field captured elsewhere, so those
' fields must be set before the user edits. Pressing Enter moves focus along two chains:
' CBoSSNoRek, CboCab, TBoxSSNo, TBoxSSNama, and TBoxLRDitahan, TBoxLRBerjalan, TBoxPPNK, TBoxBank,
' TBoxEquitas. The product grid shades alternate rows, marks edited rows in cell 6, and moves
' between cells with the Enter and arrow keys.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.Odbc

Partial Public Class FrmGLRekening
    Inherits System.Windows.Forms.Form

    Private Sub CBoxRJenis_KeyUp(sender As Object, e As KeyEventArgs) Handles CBoxRJenis.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                ' Enter is left out, so only an edit that leaves the text different from OldRJS
                ' can enable tool 1.
                If CBoxRJenis.Text <> OldRJS Then
                    ' With boobaru True, intCreate decides whether tool 1 is enabled; otherwise
                    ' intEdit decides.
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub CBoxRJenis_SelectedValueChanged(sender As Object, e As EventArgs) Handles CBoxRJenis.SelectedValueChanged
        ' Any exception raised here is swallowed, so a failed check leaves the toolbar as it was.
        Try
            If CBoxRJenis.Text <> OldRJS Then
                If boobaru = True Then
                    If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                Else
                    If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CBoSSNoRek_KeyUp(sender As Object, e As KeyEventArgs) Handles CBoSSNoRek.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboCab.Focus()
            Case Else
                ' When boobaru is False the account number is locked, so any difference from
                ' OldSSStrNo is reverted straight away.
                If CBoSSNoRek.Text <> OldSSStrNo Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        ErrProv.SetError(Me.TBoxTKode, "No. Rekening tidak boleh diganti")
                        ' Putting OldSSStrNo back fires ValueChanged again, but the text now
                        ' matches, so the handlers do not loop.
                        CBoSSNoRek.Text = OldSSStrNo
                        CBoSSNoRek.Focus()
                    End If
                End If
        End Select
    End Sub

    Private Sub CBoSsNoRek_ValueChanged(sender As Object, e As EventArgs) Handles CBoSSNoRek.ValueChanged
        ' This repeats the KeyUp check so that a value picked with the mouse is caught as well as
        ' one typed.
        If CBoSSNoRek.Text <> OldSSStrNo Then
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                ErrProv.SetError(Me.TBoxTKode, "No. Sub Sub Rekening tidak boleh diganti")
                CBoSSNoRek.Text = OldSSStrNo
                CBoSSNoRek.Focus()
            End If
        End If
    End Sub

    Private Sub CboCab_KeyUp(sender As Object, e As KeyEventArgs) Handles CboCab.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSSNo.Focus()
            Case Else
                ' The branch works like the account number check: with boobaru True it may enable
                ' saving, and otherwise it restores OldSSStrCab.
                If CboCab.Text <> OldSSStrCab Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        ErrProv.SetError(Me.CboCab, "Cabang tidak boleh diganti")
                        CboCab.Text = OldSSStrCab
                        CboCab.Focus()
                    End If
                End If
        End Select
    End Sub

    Private Sub CboCab_ValueChanged(sender As Object, e As EventArgs) Handles CboCab.ValueChanged
        ' Restoring OldSSStrCab raises this event once more, and that second call finds no
        ' difference and stops.
        If CboCab.Text <> OldSSStrCab Then
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                ErrProv.SetError(Me.CboCab, "Cabang tidak boleh diganti")
                CboCab.Text = OldSSStrCab
                CboCab.Focus()
            End If
        End If
    End Sub

    Private Sub TBoxsSNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxSSNo.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxSSNama.Focus()
        End If
    End Sub

    Private Sub TBoxsSNo_TextChanged(sender As Object, e As EventArgs) Handles TBoxSSNo.TextChanged
        ' Only the lock is enforced here. With boobaru True, typing in TBoxSSNo never enables tool
        ' 1 by itself.
        If boobaru = False And TBoxSSNo.Text <> OldSSStrSNo Then
            ErrProv.SetError(Me.TBoxTKode, "No. Sub Sub Rekening tidak boleh diganti")
            TBoxSSNo.Text = OldSSStrSNo
            TBoxSSNo.Focus()
        End If
    End Sub

    Private Sub TBoxSsNama_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxSSNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If TBoxSSNama.Text <> OldSSStrnama Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TabCtrl_ActiveTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabCtrl.ActiveTabChanged
        ' The Integer index is compared with string cases through VB's implicit conversion. Index
        ' 2 runs Ptampil3, and any index above 4 does nothing.
        Select Case e.Tab.Index
            Case "0"
                Call Ptampil1()
            Case "1"
                Call Ptampil2()
            Case "2"
                Call Ptampil3()
            Case "3"
                Call Ptampil4()
            Case "4"
                Call Ptampil5()
            Case Else
        End Select
    End Sub

    Private Sub TBoxLRDitahan_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxLRDitahan.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxLRBerjalan.Focus()
            Case Else
                ' Unlike the account fields, these settings boxes do not compare against an old
                ' value. Any key except Enter, including arrows, can enable tool 1.
                If boobaru = True Then
                    If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                Else
                    If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    Private Sub TBoxLRBerjalan_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxLRBerjalan.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPPNK.Focus()
            Case Else
                If boobaru = True Then
                    If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                Else
                    If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    Private Sub TBoxPPNK_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxPPNK.KeyUp
        Select Case e.KeyCode
            ' Enter moves on to TBoxBank.
            Case Keys.Enter
                TBoxBank.Focus()
            Case Else
                If boobaru = True Then
                    If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                Else
                    If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    Private Sub TBoxBank_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxBank.KeyUp
        Select Case e.KeyCode
            ' Enter moves on to TBoxEquitas.
            Case Keys.Enter
                TBoxEquitas.Focus()
            Case Else
                If boobaru = True Then
                    If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                Else
                    If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    Private Sub TBoxEquitas_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxEquitas.KeyUp
        Select Case e.KeyCode
            ' TBoxEquitas ends the chain, so Enter does nothing here.
            Case Keys.Enter
            Case Else
                If boobaru = True Then
                    If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                Else
                    If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    Private Sub GrdProduk_CellChange(ByVal sender As Object, ByVal e As CellEventArgs) Handles GrdProduk.CellChange
        ' An edit in a row whose cell 5 is 0 sets cell 6 to 1, but only when intEdit is 1. For
        ' example, changing a value in a row with cell 5 = 0 marks that row with 1 and enables
        ' tool 1. Rows with a nonzero cell 5 are left unmarked.
        If e.Cell.DataChanged = True Then
            If GrdProduk.ActiveRow.Cells(5).Value = 0 Then
                If intEdit = 1 Then
                    GrdProduk.ActiveRow.Cells(6).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub GrdProduk_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles GrdProduk.InitializeRow
        ' Odd indexes get a khaki background, so with zero-based indexing the 2nd, 4th and 6th
        ' rows are shaded.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If

    End Sub

    Private Sub GrdProduk_KeyUp(sender As Object, e As KeyEventArgs) Handles GrdProduk.KeyUp
        ' KeyData includes modifier keys, so only a plain Delete or Backspace exits here. Having
        ' no active cell also exits, which protects the ActiveCell and ActiveRow accesses below.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdProduk.ActiveCell) Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right ' penekanan tombol enter dan panah ke kanan
                Dim contah As Boolean = False
                ' The active column's string form, lower-cased, chooses the next cell, so these
                ' cases depend on the column keys matching these lower-case names.
                Dim kolomx As String = GrdProduk.ActiveCell.Column.ToString.ToLower
                Select Case kolomx
                    Case "product"
                        GrdProduk.ActiveRow.Cells(1).Activate()
                        ' SendKeys F2 puts the newly active cell into edit mode, which lets the
                        ' user type straight away.
                        SendKeys.Send("{F2}")
                    Case "persediaan"
                        GrdProduk.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "penjualan"
                        GrdProduk.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "hpp"
                        Dim kolomhpp As Integer = GrdProduk.ActiveCell.Column.Index
                        ' From the hpp column the cursor wraps to cell 1 of the next row. On the
                        ' last row nothing happens.
                        If GrdProduk.ActiveRow.Index < GrdProduk.Rows.Count - 1 Then
                            GrdProduk.Rows(GrdProduk.ActiveRow.Index + 1).Activate()
                            GrdProduk.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case Else
                End Select
            Case Keys.Down
                ' The column index is read before the row changes, so the cursor stays in the same
                ' column on the new row.
                Dim kolombawah As Integer = GrdProduk.ActiveCell.Column.Index
                ' On the last row Down does nothing, and the If after it only repeats this bound.
                If GrdProduk.ActiveRow.Index = GrdProduk.Rows.Count - 1 Then Exit Sub
                If GrdProduk.ActiveRow.Index < GrdProduk.Rows.Count - 1 Then
                    GrdProduk.Rows(GrdProduk.ActiveRow.Index + 1).Activate()
                    GrdProduk.ActiveRow.Cells(kolombawah).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                Dim kolomatas As Integer = GrdProduk.ActiveCell.Column.Index
                ' Row 0 has no row above it, so Up is ignored there.
                If GrdProduk.ActiveRow.Index > 0 Then
                    GrdProduk.Rows(GrdProduk.ActiveRow.Index - 1).Activate()
                    GrdProduk.ActiveRow.Cells(kolomatas).Activate()
                    SendKeys.Send("{F2}")
                End If
        End Select
    End Sub

End Class
