' Keeps the purchase order form's header fields, footer totals and grid line amounts consistent,
' and turns on toolbar tool 1 (the save tool) when something changes. Header handlers compare
' current values with the Old* snapshots, then take the create-permission path when boobaru is
' True and the edit-permission path otherwise. Grid edits go from GrdPO_CellChange to phitung1,
' which recomputes the active line and writes the summed line totals into CEdtTotal. That change
' fires phitung("total"), which recomputes the discount, tax and payable amount. Row deletion asks
' for confirmation, and for a login when required, then deletes saved lines from trdpofa before
' the grid drops them.
#Region "Imports"

Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

#End Region

Partial Public Class FrmPO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects which flag gates enabling tool 1 in every handler: intCreate when True, intEdit when
    ''' False.
    ''' </summary>
    Private boobaru As Boolean
    ''' <summary>
    ''' Snapshots that the change handlers compare against. An OldStrdst of "006" stops the edit
    ''' path from enabling saving and blocks row deletion entirely.
    ''' </summary>
    Dim OldStrdst, OldstrAlm, OldstrKet As String
    ''' <summary>
    ''' Compared only as a yyyyMMdd string, so a change in time of day alone does not count as an
    ''' edit.
    ''' </summary>
    Dim OldDTPDel As Date

    ''' <summary>
    ''' Enables saving only when the text differs from the snapshot. The edit path also requires
    ''' that OldStrdst is not "006".
    ''' </summary>
    Private Sub CboAlm_ValueChanged(sender As Object, e As EventArgs) Handles CboAlm.ValueChanged
        If OldstrAlm <> CboAlm.Text Then
            If boobaru Then
                If intCreate = 1 Then
                    TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter only moves focus to the delivery date. Any other key repeats the ValueChanged check,
    ''' so typing is also detected.
    ''' </summary>
    Private Sub CboAlm_KeyUp(sender As Object, e As KeyEventArgs) Handles CboAlm.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DTPDel.Focus()
            Case Else
                If OldstrAlm <> CboAlm.Text Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub DTPDel_KeyUp(sender As Object, e As KeyEventArgs) Handles DTPDel.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKet.Focus()
            Case Else
                ' Formatting both values to the day makes two values on the same date but at
                ' different times compare equal.
                If DTPDel.Value.ToString("yyyyMMdd") <> OldDTPDel.ToString("yyyyMMdd") Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxKet_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxKet.KeyUp
        Dim dRow As DataRow
        Select Case e.KeyCode
            Case Keys.Tab
                ' Tab seeds the grid only when it has no rows. Column 0 gets 1 as the first line
                ' value, and column 8 gets 1, which GrdPO_CellChange and row deletion treat as a
                ' line not yet in the database.
                If GrdPO.Rows.Count = 0 Then
                    dRow = DTPO.NewRow
                    dRow(0) = 1
                    dRow(8) = 1
                    DTPO.Rows.Add(dRow)
                    GrdPO.Refresh()
                    GrdPO.Rows(0).Activate()
                    GrdPO.ActiveRow.Cells(1).Activate()
                    ' Rows at odd counts get a khaki-to-white cell shading.
                    If GrdPO.Rows.Count Mod 2 = 1 Then
                        GrdPO.ActiveRow.CellAppearance.BackColor = Color.Khaki
                        GrdPO.ActiveRow.CellAppearance.BackColor2 = Color.White
                        GrdPO.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                    ' F2 puts the just-activated cell 1 into edit mode, so the user can type
                    ' straight into it.
                    SendKeys.Send("{F2}")
                End If
            Case Else
                If OldstrKet <> TBoxKet.Text Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TbarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Fires on every change, including when phitung1 writes the grid sum, so the footer follows
    ''' grid edits.
    ''' </summary>
    Private Sub CEdtTotal_ValueChanged(sender As Object, e As EventArgs) Handles CEdtTotal.ValueChanged
        phitung("total")
    End Sub

    Private Sub CEdtDisc_KeyUp(sender As Object, e As KeyEventArgs) Handles CEdtDisc.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CEdtDiscA.Focus()
            Case Else
                phitung("dis")
                If boobaru Then
                    If intCreate = 1 Then
                        TbarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 And OldStrdst <> "006" Then
                        TbarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Unlike CEdtDisc, Enter does nothing here.
    ''' </summary>
    Private Sub CEdtDiscA_KeyUp(sender As Object, e As KeyEventArgs) Handles CEdtDiscA.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                phitung("disa")
                If boobaru Then
                    If intCreate = 1 Then
                        TbarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 And OldStrdst <> "006" Then
                        TbarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The mode chooses which discount field is the source. For example, with total 200 and percent
    ''' 5, "dis" gives an amount of 10, a grand total of 190, tax 19 when RBtn3 is checked, and a
    ''' payable amount of 209. With "disa", an amount of 30 on 200 gives a percent of 15.
    ''' </summary>
    Sub phitung(ByVal strbaris As String) 'disc value berubah
        Select Case strbaris
            Case "total"
                ' Recomputes the amount from the percent only when both are positive. Otherwise
                ' the amount is reset to 0.
                If CEdtDisc.Value > 0 And CEdtTotal.Value > 0 Then
                    CEdtDiscA.Value = CEdtTotal.Value * (CEdtDisc.Value / 100)
                Else
                    CEdtDiscA.Value = 0
                End If
            Case "dis"
                CEdtDiscA.Value = CEdtTotal.Value * (CEdtDisc.Value / 100)
            Case "disa"
                ' Guards against division by a zero total.
                If CEdtTotal.Value > 0 Then
                    CEdtDisc.Value = (CEdtDiscA.Value / CEdtTotal.Value) * 100
                Else
                    CEdtDisc.Value = 0
                End If
        End Select

        CEdtGTotal.Value = CEdtTotal.Value - CEdtDiscA.Value
        CEdtPPN.Value = 0
        ' Only RBtn3 adds tax, at 10% of the total after discount. Otherwise PPN stays 0.
        If RBtn3.Checked = True Then
            CEdtPPN.Value = CDbl(CEdtGTotal.Value) * 0.1
        End If
        CEdtBayar.Value = CEdtGTotal.Value + CEdtPPN.Value

        ' Only the edit path enables saving here. The create path relies on the key handlers.
        If boobaru = False Then
            If intEdit = 1 And OldStrdst <> "006" Then
                TbarM.Tools.Item(1).SharedProps.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Columns 2 and 3 multiply into column 4, column 5 is a percent of 4 stored as an amount in
    ''' column 6, and column 7 is 4 minus 6. For example, 4 × 25 = 100, and at 10% with a positive
    ''' prior amount, column 6 becomes 10 and column 7 becomes 90.
    ''' </summary>
    Sub phitung1(ByVal strbaris As String) 'edit by grid

        ' Commits the pending cell edit so the reads below see the newly typed value.
        GrdPO.UpdateData()

        Dim substotal As Decimal
        Dim x As UltraGridRow

        Try
            Select Case strbaris

                Case "qty"
                    GrdPO.ActiveRow.Cells(4).Value = GrdPO.ActiveRow.Cells(2).Value * GrdPO.ActiveRow.Cells(3).Value
                    ' The discount amount is rescaled only if it was already positive. A row with
                    ' a percent but a zero amount stays at zero.
                    If GrdPO.ActiveRow.Cells(6).Value > 0 And GrdPO.ActiveRow.Cells(4).Value > 0 Then
                        GrdPO.ActiveRow.Cells(6).Value = GrdPO.ActiveRow.Cells(4).Value * (GrdPO.ActiveRow.Cells(5).Value / 100)
                    Else
                        GrdPO.ActiveRow.Cells(6).Value = 0
                    End If

                Case "price"
                    GrdPO.ActiveRow.Cells(4).Value = GrdPO.ActiveRow.Cells(2).Value * GrdPO.ActiveRow.Cells(3).Value
                    If GrdPO.ActiveRow.Cells(6).Value > 0 And GrdPO.ActiveRow.Cells(4).Value > 0 Then
                        GrdPO.ActiveRow.Cells(6).Value = GrdPO.ActiveRow.Cells(4).Value * (GrdPO.ActiveRow.Cells(5).Value / 100)
                    Else
                        GrdPO.ActiveRow.Cells(6).Value = 0
                    End If

                Case "dis"
                    GrdPO.ActiveRow.Cells(6).Value = GrdPO.ActiveRow.Cells(4).Value * (GrdPO.ActiveRow.Cells(5).Value / 100)

                Case "disa"
                    If GrdPO.ActiveRow.Cells(4).Value > 0 Then
                        GrdPO.ActiveRow.Cells(5).Value = (GrdPO.ActiveRow.Cells(6).Value / GrdPO.ActiveRow.Cells(4).Value) * 100
                    Else
                        GrdPO.ActiveRow.Cells(5).Value = 0
                    End If

            End Select
            ' Errors from the active-row arithmetic are swallowed, and the total below is still
            ' recomputed.
            GrdPO.ActiveRow.Cells(7).Value = GrdPO.ActiveRow.Cells(4).Value - GrdPO.ActiveRow.Cells(6).Value
        Catch ex As Exception
        End Try

        ' Only rows with a non-empty column 10 contribute their column 7 net amount.
        For Each x In GrdPO.Rows
            If x.Cells(10).Value <> "" Then
                substotal = substotal + x.Cells(7).Value
            End If
        Next

        ' This assignment triggers CEdtTotal_ValueChanged, which recomputes the footer.
        CEdtTotal.Value = substotal

    End Sub

    Private Sub GrdPO_BeforeRowsDeleted(sender As Object, e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdPO.BeforeRowsDeleted
        ' Suppresses the grid's own prompt, because a custom confirmation follows.
        e.DisplayPromptMsg = False

        ' Any deletion is refused without delete permission or when OldStrdst is "006".
        If NorneMexMod.intDelete = 0 Or Me.OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If

        Dim EMK1 As New ObteNiaTra
        Dim BarisDel As DialogResult

        ' The login dialog must set BooPOSEdit. It is reset afterwards so the next deletion asks
        ' again.
        If BooPOSPass Then
            Dim frmlg As New FrmLoginE
            frmlg.ShowDialog()
            If Not NorneMexMod.BooPOSEdit Then
                e.Cancel = True
                Exit Sub
            End If
            NorneMexMod.BooPOSEdit = False
        End If

        ' The Indonesian prompt asks to confirm deleting the line, named by column 0 of the active
        ' row.
        BarisDel = MessageBox.Show("Hapus baris " & Me.GrdPO.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If DialogResult.No = BarisDel Then
            e.Cancel = True
            Exit Sub
        End If

        For Each dr As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
        ' Only rows with column 8 = 0 touch the database. Rows flagged 1 are removed from the grid
        ' only.
        If dr.Cells(8).Value = 0 Then
            ' F_Period must return "O" for the form date. Otherwise the whole deletion is
            ' cancelled.
            If EMK1.F_Period(Me.DTPTgl.Value) <> "O" Then
                MessageBox.Show("Periode tgl " & Me.DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
                e.Cancel = True
                Exit Sub
            End If

            Dim nourut, nomor As Integer
            Dim myConn As New MySqlConnection
            ' The deleted line is keyed by branch strgbra, the order number parsed from MTBoxNo
            ' and the line number from column 11.
            nomor = Integer.Parse(Me.MTBoxNo.Text)
            nourut = dr.Cells(11).Value
            myConn = NorneMex1.F_con(NorneMexMod.Strsvr, strusr, strpass, StrdbMain)
            Try
                myConn.Open()
                mySQL = "DELETE FROM trdpofa WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line"
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(nomor))
                myCommand.Parameters.AddWithValue("@line", CStr(nourut))
                myCommand.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show("Error Code " + ex.Message)
                e.Cancel = True
            End Try

            myConn.Close()
            If e.Cancel Then Exit For

        End If
        Next

    End Sub

    Private Sub GrdPO_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdPO.CellChange

        Dim StrNamaControl As String

        ' Reacts only to edits that changed the cell value.
        If e.Cell.DataChanged Then

            ' New rows (column 8 = 1) need create permission. Existing rows need edit permission
            ' and also get column 9 set to 1.
            If Me.GrdPO.ActiveRow.Cells(8).Value = 1 Then
                If intCreate = 1 And Me.OldStrdst <> "006" Then
                    TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And Me.OldStrdst <> "006" Then
                    Me.GrdPO.ActiveRow.Cells(9).Value = 1
                    TbarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If

            ' Lowercasing the key makes the column mapping below case-insensitive.
            StrNamaControl = e.Cell.Column.Key.ToLower

            Select Case StrNamaControl
                Case "quantity"
                    phitung1("qty")
                Case "harga"
                    phitung1("price")
                Case "discp"
                    phitung1("dis")
                Case "disct"
                    phitung1("disa")
            End Select

        End If

    End Sub

End Class
