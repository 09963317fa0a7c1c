' Recomputes one line of the GridInvSU grid and then the form's money totals. phitung3 works out
' the active row's amount, discount and net from whichever cell changed, sums three grids into
' CEdtTotal and stores the GridInvS plus GridInvSU part in OldDecGtotalSEV. Setting CEdtTotal
' raises its ValueChanged event, which calls phitung("total"); phitung applies the header discount
' and sets CEdtGTotal, whose own ValueChanged copies the grand total into a payment editor. The
' discount key handlers call phitung directly, and the payment key handlers use pBanding to reject
' payments that exceed the grand total.
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.DataTableExtensions
Imports MySql.Data.MySqlClient
Imports Infragistics.Win

Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strbaris names what the user changed: "qty", "harga", "discp" or "disct". Any other value
    ''' skips the row recalculation and only recomputes net and totals. In the active row, cell 5
    ''' holds the price, 6 is multiplied with it into the amount in 7, 8 is the discount percent, 9
    ''' the discount amount and 10 the net.
    ''' </summary>
    Sub phitung3(ByVal strbaris As String)
        Dim LHarga As UltraWinGrid.UltraGridRow
        Dim DrSJenis As DataRow ' stok opname
        Dim Strjenis As String
        Dim DecTotal As Decimal
        Dim DecQbobot As Decimal
        ' Commits pending cell edits so the values read below are the ones just typed.
        GridInvSU.UpdateData()
        Dim strJenisit As String = ""
        Strjenis = GridInvSU.ActiveRow.Cells(1).Text
        For Each DrSJenis In DtSJenis.Rows
            If DrSJenis(0) = Strjenis Then
                strJenisit = DrSJenis(1)
                Exit For
            End If
        Next

        ' Any exception in this block is shown and ends this update, so the totals below are not
        ' computed from a row whose cell 10 still holds its old value.
        Try
            Select Case strbaris
                Case "qty"
                    ' For type "014" the amount is price times cell 6 only when both are nonzero.
                    ' When only the price is nonzero the amount is the price itself, so price 2500
                    ' with cell 6 at 0 gives 2500. When the price is zero, cell 7 keeps its old
                    ' value.
                    If StrTipe = "014" Then
                        GridInvSU.ActiveRow().Cells(12).Value = GridInvSU.ActiveRow().Cells(5).Value
                        If GridInvSU.ActiveRow().Cells(5).Value <> 0 And GridInvSU.ActiveRow().Cells(6).Value <> 0 Then
                            GridInvSU.ActiveRow().Cells(7).Value = GridInvSU.ActiveRow().Cells(5).Value * GridInvSU.ActiveRow().Cells(6).Value
                        ElseIf GridInvSU.ActiveRow().Cells(5).Value <> 0 Then
                            GridInvSU.ActiveRow().Cells(7).Value = GridInvSU.ActiveRow().Cells(5).Value
                        End If
                        ' The discount amount is re-derived from the percent only if a discount
                        ' amount already exists and the amount is positive. Amount 10000 at 5
                        ' percent gives 500. Otherwise the discount is cleared to 0, even if cell
                        ' 8 holds a percent.
                        If GridInvSU.ActiveRow().Cells(9).Value > 0 And GridInvSU.ActiveRow().Cells(7).Value > 0 Then
                            GridInvSU.ActiveRow().Cells(9).Value = GridInvSU.ActiveRow().Cells(7).Value * (GridInvSU.ActiveRow().Cells(8).Value / 100)
                        Else
                            GridInvSU.ActiveRow().Cells(9).Value = 0
                        End If
                    Else
                        If StrTipe = "005" Then
                            ' For type "005" the price comes from F_Harga using the item code in
                            ' cell 11 and the form's date passed as an eight-digit yyyyMMdd
                            ' integer.
                            GridInvSU.ActiveRow().Cells(5).Value = ObteNiaTra1.F_Harga(GridInvSU.ActiveRow().Cells(11).Text, _
                                                                                       Integer.Parse(DTpTgl.Value.ToString("yyyyMMdd")), "fisikmodal")
                        Else
                            Dim Stridpel As String ' untuk tahu ininya pelanggan
                            Stridpel = ""
                            ' Finds the customer id by matching the trimmed combo text against
                            ' column 0 of each combo row and taking column 1. With no match,
                            ' Stridpel stays empty and the price cell is left as it was.
                            For i As Integer = 0 To CboPelanggan.Rows.Count - 1
                                If CboPelanggan.Text.Trim = CboPelanggan.Rows(i).Cells(0).Value.ToString.Trim Then
                                    Stridpel = CboPelanggan.Rows(i).Cells(1).Value
                                    Exit For
                                End If
                            Next
                            If Not Stridpel = "" Then
                                GridInvSU.ActiveRow().Cells(5).Value = ObteNiaTra1.F_priceplan(Stridpel, GridInvSU.ActiveRow().Cells(3).Text, _
                                                                                               GridInvSU.ActiveRow().Cells(11).Text, GridInvSU.ActiveRow().Cells(6).Value, "sev")
                            End If
                        End If
                        ' disini harus update harga master 
                        GridInvSU.ActiveRow().Cells(12).Value = GridInvSU.ActiveRow().Cells(5).Value
                        ' Outside type "014" the amount is always price times cell 6, so a zero in
                        ' either gives an amount of 0.
                        GridInvSU.ActiveRow().Cells(7).Value = GridInvSU.ActiveRow().Cells(5).Value * GridInvSU.ActiveRow().Cells(6).Value
                        If GridInvSU.ActiveRow().Cells(9).Value > 0 And GridInvSU.ActiveRow().Cells(7).Value > 0 Then
                            GridInvSU.ActiveRow().Cells(9).Value = GridInvSU.ActiveRow().Cells(7).Value * (GridInvSU.ActiveRow().Cells(8).Value / 100)
                        Else
                            GridInvSU.ActiveRow().Cells(9).Value = 0
                        End If
                    End If
                Case "harga"
                    If StrTipe = "014" Then
                        If GridInvSU.ActiveRow().Cells(5).Value <> 0 And GridInvSU.ActiveRow().Cells(6).Value <> 0 Then
                            GridInvSU.ActiveRow().Cells(7).Value = GridInvSU.ActiveRow().Cells(5).Value * GridInvSU.ActiveRow().Cells(6).Value
                        ElseIf GridInvSU.ActiveRow().Cells(5).Value <> 0 Then
                            GridInvSU.ActiveRow().Cells(7).Value = GridInvSU.ActiveRow().Cells(5).Value
                        End If
                        If GridInvSU.ActiveRow().Cells(9).Value > 0 And GridInvSU.ActiveRow().Cells(7).Value > 0 Then
                            GridInvSU.ActiveRow().Cells(9).Value = GridInvSU.ActiveRow().Cells(7).Value * (GridInvSU.ActiveRow().Cells(8).Value / 100)
                        Else
                            GridInvSU.ActiveRow().Cells(9).Value = 0
                        End If
                    Else
                        ' Same non-"014" rule as the quantity branch, but the price is not
                        ' re-fetched, so a hand-typed price is kept.
                        GridInvSU.ActiveRow().Cells(7).Value = GridInvSU.ActiveRow().Cells(5).Value * GridInvSU.ActiveRow().Cells(6).Value
                        If GridInvSU.ActiveRow().Cells(9).Value > 0 And GridInvSU.ActiveRow().Cells(7).Value > 0 Then
                            GridInvSU.ActiveRow().Cells(9).Value = GridInvSU.ActiveRow().Cells(7).Value * (GridInvSU.ActiveRow().Cells(8).Value / 100)
                        Else
                            GridInvSU.ActiveRow().Cells(9).Value = 0
                        End If
                    End If

                Case "discp"
                    ' A changed percent always overwrites the discount amount: amount 8000 at 2.5
                    ' percent gives 200.
                    GridInvSU.ActiveRow().Cells(9).Value = GridInvSU.ActiveRow().Cells(7).Value * (GridInvSU.ActiveRow().Cells(8).Value / 100)
                Case "disct"
                    If GridInvSU.ActiveRow().Cells(9).Value > 0 Then
                        ' Derives the percent back from the amount: discount 500 on amount 10000
                        ' gives 5.
                        GridInvSU.ActiveRow().Cells(8).Value = (GridInvSU.ActiveRow().Cells(9).Value / GridInvSU.ActiveRow().Cells(7).Value) * 100
                    Else
                        GridInvSU.ActiveRow().Cells(8).Value = 0
                    End If
            End Select
            ' untuk menghitung total 
            GridInvSU.ActiveRow().Cells(10).Value = GridInvSU.ActiveRow().Cells(7).Value - GridInvSU.ActiveRow().Cells(9).Value
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' The subtotal takes cell 9 of every GridInv row whose cell 10 is not empty.
        For Each LHarga In GridInv.Rows
            If LHarga.Cells(10).Value <> "" Then
                DecTotal = DecTotal + LHarga.Cells(9).Value
            End If
        Next
        ' Only GridInvS rows with cells 1, 2 and 3 all filled add their cell 10.
        For Each LHarga In GridInvS.Rows
            If LHarga.Cells(1).Value <> "" And LHarga.Cells(2).Value <> "" And LHarga.Cells(3).Value <> "" Then
                DecQbobot += LHarga.Cells(10).Value
            End If
        Next
        ' untuk jasa , kalau ada yang sudah dimasukkan ke tabel bobot harga masukkan
        For Each LHarga In GridInvSU.Rows
            ' Each GridInvSU row with an item code in cell 11 adds its net from cell 10, including
            ' the active row just recalculated.
            If LHarga.Cells(11).Value <> "" Then
                DecQbobot = DecQbobot + LHarga.Cells(10).Value
            End If
        Next
        ' untuk memasukkan nilai jika, ada pengecekan lagi nanti
        If strbaris.Trim = "" Then
            ' With a blank strbaris, the active row's net is taken back out of the sum, so that
            ' row is left out of the totals.
            DecQbobot = DecQbobot - GridInvSU.ActiveRow().Cells(10).Value
        End If
        ' Holds only the GridInvS and GridInvSU part, without GridInv; phitung reads it to derive
        ' OldDecNtotalSEV.
        OldDecGtotalSEV = DecQbobot
        ' This assignment raises CEdtTotal.ValueChanged, which carries on the chain into phitung.
        CEdtTotal.Value = DecTotal + DecQbobot
    End Sub

    Private Sub CEdtTotal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CEdtTotal.ValueChanged
        phitung("total")
    End Sub

    Private Sub CEdtGTotal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CEdtGTotal.ValueChanged
        ' The grand total is copied only when exactly one of the four payment editors is enabled.
        ' With two or more enabled, none of them is changed and the user splits the payment by
        ' hand.
        If CEdtCash.Enabled = True And CEdtCek.Enabled = False And CEdtEBank.Enabled = False And CEdtCredit.Enabled = False Then
            CEdtCash.Value = CEdtGTotal.Value
        ElseIf CEdtCash.Enabled = False And CEdtCek.Enabled = True And CEdtEBank.Enabled = False And CEdtCredit.Enabled = False Then
            CEdtCek.Value = CEdtGTotal.Value
        ElseIf CEdtCash.Enabled = False And CEdtCek.Enabled = False And CEdtEBank.Enabled = True And CEdtCredit.Enabled = False Then
            CEdtEBank.Value = CEdtGTotal.Value
        ElseIf CEdtCash.Enabled = False And CEdtCek.Enabled = False And CEdtEBank.Enabled = False And CEdtCredit.Enabled = True Then
            CEdtCredit.Value = CEdtGTotal.Value
        End If
    End Sub


    ''' <summary>
    ''' Enter moves on to the discount amount field. Any other key recalculates the discount amount
    ''' from the percent. It then enables toolbar tool 1 for a new entry when intCreate is 1, or for
    ''' an edit when intEdit is 1 and OldStrdst is not "006".
    ''' </summary>
    Private Sub CEdtDisc_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtDisc.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CEdtDiscA.Focus()
            Case Else
                phitung("dis")
                If boobaru = True Then ' lagi input baru
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 And Not OldStrdst = "006" Then '  dan lagi edit dst di simpan dan tombol edit ada akses
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves focus to the first enabled payment editor in the order cash, cheque, e-banking,
    ''' credit. Other keys derive the percent from the typed amount and enable the toolbar tool by
    ''' the same rules as CEdtDisc_KeyUp.
    ''' </summary>
    Private Sub CEdtDiscA_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtDiscA.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                If CEdtCash.Enabled Then
                    CEdtCash.Focus()
                ElseIf CEdtCek.Enabled Then
                    CEdtCek.Focus()
                ElseIf CEdtEBank.Enabled Then
                    CEdtEBank.Focus()
                ElseIf CEdtCredit.Enabled Then
                    CEdtCredit.Focus()
                End If
            Case Else
                phitung("disa")
                If boobaru = True Then ' lagi input baru
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 And Not OldStrdst = "006" Then '  dan lagi edit dst di simpan dan tombol edit ada akses
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub


    ''' <summary>
    ''' On Enter, if the four payments together exceed the grand total, the field is flagged, reset
    ''' to 0 and keeps focus. Otherwise focus moves to the next enabled editor.
    ''' </summary>
    Private Sub CEdtCash_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtCash.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                If pBanding() = False Then
                    ErrProv.SetError(CEdtCash, "Cash salah input")
                    CEdtCash.Value = 0
                    Exit Sub
                End If
                If CEdtCek.Enabled Then
                    CEdtCek.Focus()
                ElseIf CEdtEBank.Enabled Then
                    CEdtEBank.Focus()
                ElseIf CEdtCredit.Enabled Then
                    CEdtCredit.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same check as cash; the next editors tried are e-banking, then credit.
    ''' </summary>
    Private Sub CEdtCek_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtCek.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                If pBanding() = False Then
                    ErrProv.SetError(CEdtCek, "Cek salah input")
                    CEdtCek.Value = 0
                    Exit Sub
                End If
                If CEdtEBank.Enabled Then 'bisa klik 
                    CEdtEBank.Focus()
                ElseIf CEdtCredit.Enabled Then
                    CEdtCredit.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same check; credit is the only editor after e-banking.
    ''' </summary>
    Private Sub CEdtEBank_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtEBank.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                If pBanding() = False Then
                    ErrProv.SetError(CEdtEBank, "e-Banking salah input")
                    CEdtEBank.Value = 0
                    Exit Sub
                End If
                If CEdtCredit.Enabled Then
                    CEdtCredit.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Credit is the last payment field, so after a passing check focus stays here.
    ''' </summary>
    Private Sub CEdtCredit_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtCredit.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                If pBanding() = False Then
                    ErrProv.SetError(CEdtCredit, "Credit salah input")
                    CEdtCredit.Value = 0
                    Exit Sub
                End If
        End Select
    End Sub

' untuk menghitung total , 
    Sub phitung(ByVal strbaris As String)
        ' jika "total" : maka akan cari nilai "disc" dan "discA"
        ' jika "dis" : menghitung nilai "discA"
        ' jika "disa" : menghitung nilai "disc"
        Select Case strbaris
            ' The discount amount is recomputed only when both percent and total are positive.
            ' Total 200000 at 10 percent gives 20000; otherwise it is reset to 0.
            Case "total"
                If CEdtDisc.Value > 0 And CEdtTotal.Value > 0 Then ' menhitung disc
                    CEdtDiscA.Value = CEdtTotal.Value * (CEdtDisc.Value / 100)
                Else
                    CEdtDiscA.Value = 0
                End If
            Case "dis"
                ' Here the amount is recomputed from the percent with no guard, so a zero total or
                ' percent yields 0.
                CEdtDiscA.Value = CEdtTotal.Value * (CEdtDisc.Value / 100)
            Case "disa"
                ' The percent is the amount over the total times 100: 20000 of 200000 gives 10. A
                ' zero total sets it to 0 instead of dividing.
                If CEdtTotal.Value > 0 Then
                    CEdtDisc.Value = (CEdtDiscA.Value / CEdtTotal.Value) * 100
                Else
                    CEdtDisc.Value = 0
                End If
        End Select
        ' Applies the header percent to the GridInvS and GridInvSU part from phitung3: 50000 at 10
        ' percent gives 45000.
        OldDecNtotalSEV = OldDecGtotalSEV - ((CEdtDisc.Value / 100) * OldDecGtotalSEV)
        ' selanjutnya grand total =total - disca 
        CEdtGTotal.Value = CEdtTotal.Value - CEdtDiscA.Value
        ' Only edit mode enables the toolbar tool here; a new entry gets it from the discount key
        ' handlers.
        If Not boobaru = True Then
            If intEdit = 1 And Not OldStrdst = "006" Then '  dan lagi edit dst
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True when cash, cheque, e-banking and credit together do not exceed the grand total,
    ''' so an exact match passes. Grand total 100000 with cash 60000 and credit 50000 sums to 110000
    ''' and fails.
    ''' </summary>
    Function pBanding() As Boolean
        Dim strhasilbanding As Decimal
        strhasilbanding = CEdtCash.Value + CEdtCek.Value + CEdtEBank.Value + CEdtCredit.Value
        If strhasilbanding > CEdtGTotal.Value Then
            Return False
        End If
        Return True
    End Function

End Class
