' Handles keyboard, mouse and selection events on the form's header fields and on its detail grid:
' choosing a type code in CboTipe, entering a reference number, choosing a destination category
' and party, typing a remark, and deleting detail rows. The handlers share form-level state such
' as StrTipe, the Old* snapshot fields, boobaru, intCreate, intEdit and OldStrdst. Most handlers
' compare the current entry with its Old* value and, when they differ and the create/edit
' condition holds, enable toolbar tool 1. Focus moves from CboTipe to TboxRef, CboKe and CboKe1,
' then to TBoxKet or CboDrM depending on the checked radio button; Tab in TBoxKet starts editing
' GridKeluar. Row deletion checks permissions and period state before removing matching rows from
' the trdsinfa and trdserfa tables.
Imports MySql.Data.MySqlClient

Partial Public Class FrmKeluar
    Inherits System.Windows.Forms.Form

#Region "Events"
    ''' <summary>
    ''' Enter moves focus to TboxRef. Any other key matches the typed text against column 0 of the
    ''' dropdown rows and copies that row's column 1 into StrTipe.
    ''' </summary>
    Private Sub CboTipe_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboTipe.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxRef.Focus()
            Case Else
                For I As Integer = 0 To CboTipe.Rows.Count - 1
                    If CboTipe.Text = CboTipe.Rows(I).Cells(0).Value Then
                        StrTipe = CboTipe.Rows(I).Cells(1).Value
                        If OldStrTipe <> CboTipe.Rows(I).Cells(1).Value Then
                            ' When boobaru is False, switching to code "001", "003", "005", "007"
                            ' or "012" is refused. StrTipe reverts to OldStrTipe, the text is
                            ' reset to the row carrying that code, and the handler returns without
                            ' calling P_cons. Example: OldStrTipe "002" and a row with code "003"
                            ' is chosen, so StrTipe and the text go back to the "002" row.
                            If boobaru = False And (StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "007" Or StrTipe = "012") Then
                                StrTipe = OldStrTipe
                                For a As Integer = 0 To CboTipe.Rows.Count - 1
                                    If StrTipe = CboTipe.Rows(a).Cells(1).Value Then
                                        CboTipe.Text = CStr(CboTipe.Rows(a).Cells(0).Value)
                                        CboTipe.Focus()
                                        Exit Sub
                                    End If
                                Next
                            End If
                            ' Tool 1 is enabled only when the value changed and either intCreate
                            ' is 1 with boobaru True, or intEdit is 1 with boobaru False and
                            ' OldStrdst not "006". Every change handler in this class repeats this
                            ' test.
                            If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                                TBarM.Tools(1).SharedProps.Enabled = True
                            End If
                        End If
                        ' An existing CboCons entry is kept. Otherwise CboCons defaults to the
                        ' first value of DtCons, if that table has rows.
                        If CboCons.Text.Trim <> "" Then
                            Exit For
                        End If
                        If DtCons.Rows.Count > 0 Then CboCons.Text = DtCons.Rows(0).Item(0)
                        Exit For
                    End If
                Next
                ' P_cons runs after every non-Enter key, including when the text matched no row.
                P_cons()
        End Select
    End Sub

    ''' <summary>
    ''' Repeats the KeyUp matching and type lock for a row picked from the list. It then moves focus
    ''' and, for the second radio option, rebinds the from/to dropdowns.
    ''' </summary>
    Private Sub CboTipe_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboTipe.RowSelected
        For I As Integer = 0 To CboTipe.Rows.Count - 1
            If CboTipe.Text = CboTipe.Rows(I).Cells(0).Value Then
                StrTipe = CboTipe.Rows(I).Cells(1).Value
                If OldStrTipe <> CboTipe.Rows(I).Cells(1).Value Then
                    If boobaru = False And (StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "007" Or StrTipe = "012") Then
                        StrTipe = OldStrTipe
                        For a As Integer = 0 To CboTipe.Rows.Count - 1
                            If StrTipe = CboTipe.Rows(a).Cells(1).Value Then
                                CboTipe.Text = CStr(CboTipe.Rows(a).Cells(0).Value)
                                CboTipe.Focus()
                                Exit Sub
                            End If
                        Next
                    End If
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
                If CboCons.Text.Trim <> "" Then
                    Exit For
                End If
                If DtCons.Rows.Count > 0 Then CboCons.Text = DtCons.Rows(0).Item(0)
                Exit For
            End If
        Next
        P_cons()

        If RBtnJnsSin1.Checked = True Then
            TboxRef.Select()
        End If
        If RBtnJnsSin2.Checked = True Then
            ' For each listed code, MSISDN_Isi is called with a source name and CboDrM/CboKeM are
            ' bound to data tables. Codes "005" and "007" call it twice. Any other code, including
            ' "012", leaves both data sources as they were.
            If StrTipe <> "" Then
                Select Case StrTipe
                    Case "001"
                        MSISDN_Isi("tld", StrTipe)
                        CboDrM.DataSource = DtTLD
                        CboKeM.DataSource = DtSde
                    Case "002"
                        MSISDN_Isi("sde", StrTipe)
                        CboDrM.DataSource = DtSde
                        CboKeM.DataSource = DtRse
                    Case "003"
                        MSISDN_Isi("sde", StrTipe)
                        CboDrM.DataSource = DtSde
                        CboKeM.DataSource = DtSde
                    Case "004"
                        MSISDN_Isi("tld", StrTipe)
                        CboDrM.DataSource = DtTLD
                        CboKeM.DataSource = DtSdc
                    Case "005"
                        MSISDN_Isi("sde", StrTipe)
                        MSISDN_Isi("sdc", StrTipe)
                        CboDrM.DataSource = DtSde
                        CboKeM.DataSource = DtSdc
                    Case "006"
                        MSISDN_Isi("sde", StrTipe)
                        CboDrM.DataSource = DtSde
                        CboKeM.DataSource = DtRsc
                    Case "007"
                        MSISDN_Isi("rse", StrTipe)
                        MSISDN_Isi("rsc", StrTipe)
                        CboDrM.DataSource = DtRse
                        CboKeM.DataSource = DtRsc
                End Select
            End If
            ' Focus moves to CboKe1 even when StrTipe is empty.
            CboKe1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' F1 fills the box from FBrw: with "po" for codes "001"/"012" and "srn" for "003"/"005"/"007".
    ''' Other codes get no browse.
    ''' </summary>
    Private Sub TboxRef_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxRef.KeyUp
        If e.KeyCode = Keys.F1 Then
            If StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "007" Or StrTipe = "012" Then
                If StrTipe = "001" Or StrTipe = "012" Then
                    TboxRef.Text = FBrw("po", TboxRef.Text)
                End If
                If StrTipe = "003" Or StrTipe = "005" Or StrTipe = "007" Then
                    TboxRef.Text = FBrw("srn", TboxRef.Text)
                End If
            End If
        Else
            ' For these codes, when boobaru is False, the reference is locked: any typed text is
            ' overwritten with OldStrRefno.
            If (StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "007" Or StrTipe = "012") And (boobaru = False) Then
                TboxRef.Text = OldStrRefno
            Else
                If TboxRef.Text <> OldStrRefno Then
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
            End If
        End If
        ' Enter has already passed through the non-F1 branch above, so a locked reference is
        ' restored before it is validated here.
        If e.KeyCode = Keys.Enter Then
            If TboxRef.Text.Trim <> "" Then
                Dim PakaiTipeLama As String
                ' PClear resets the form on a failed lookup, so the type text is saved first and
                ' put back afterwards.
                PakaiTipeLama = CboTipe.Text
                ' FTampilPO runs only for "001"/"012" when boobaru is True. With boobaru False
                ' those codes fall to the Else branch, which checks only "003"/"005"/"007", so no
                ' lookup runs for them.
                If (StrTipe = "001" Or StrTipe = "012") And boobaru = True Then
                    If FTampilPO(TboxRef.Text) = False Then
                        ErrProv.SetError(TboxRef, "No. PO tidak ketemu")
                        PClear()
                        CboTipe.Text = PakaiTipeLama
                        TboxRef.Focus()
                        Exit Sub
                    End If
                Else
                    If StrTipe = "003" Or StrTipe = "005" Or StrTipe = "007" Then
                        If FTampilSRN(TboxRef.Text) = False Then
                            ErrProv.SetError(TboxRef, "No. Pemasukkan Barang tidak ketemu")
                            PClear()
                            CboTipe.Text = PakaiTipeLama
                            TboxRef.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            Else
                ' An empty or blank reference is flagged on TboxRef and focus stays in the box.
                ErrProv.SetError(TboxRef, "No Referensi tidak boleh kosong")
                TboxRef.Focus()
                Exit Sub
            End If
            ' Focus reaches CboKe only after a non-empty reference passes any lookup that applies.
            CboKe.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A right-click gives the same browse as F1 in TboxRef_Keyup.
    ''' </summary>
    Private Sub TboxRef_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TboxRef.MouseDown
        If e.Button = MouseButtons.Right Then
            If StrTipe = "001" Or StrTipe = "003" Or StrTipe = "005" Or StrTipe = "007" Or StrTipe = "012" Then
                If StrTipe = "001" Or StrTipe = "012" Then
                    TboxRef.Text = FBrw("po", TboxRef.Text)
                End If
                If StrTipe = "003" Or StrTipe = "005" Or StrTipe = "007" Then
                    TboxRef.Text = FBrw("srn", TboxRef.Text)
                End If
            End If
        End If
    End Sub

    Private Sub CboKe_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboKe.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboKe1.Focus()
            Case Else
                If CboKe.Rows.Count > 0 Then
                    For I As Integer = 0 To CboKe.Rows.Count - 1
                        If CboKe.Text = CboKe.Rows(I).Cells(0).Value Then
                            ' Example: typing the second row's text gives "2". If OldStrke is "2",
                            ' CboKe1 keeps its list and entry and tool 1 is not touched.
                            If OldStrke = CStr(I + 1) Then
                                Exit Sub
                            End If
                            ' CboKe1 is cleared before rebinding so no entry from the previous
                            ' list stays in it. A fourth or later row clears it but keeps its data
                            ' source.
                            CboKe1.Text = ""
                            Select Case I + 1
                                Case 1
                                    CboKe1.DataSource = DtBra
                                Case 2
                                    CboKe1.DataSource = DtSup
                                Case 3
                                    CboKe1.DataSource = DtCust
                            End Select
                            If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                                TBarM.Tools(1).SharedProps.Enabled = True
                            End If
                            Exit For
                        End If
                    Next
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same matching as CboKe_KeyUp. It leaves with Exit For instead of Exit Sub, so focus still
    ''' moves to CboKe1.
    ''' </summary>
    Private Sub CboKe_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboKe.RowSelected
        If CboKe.Rows.Count > 0 Then
            For I As Integer = 0 To CboKe.Rows.Count - 1
                If CboKe.Text = CboKe.Rows(I).Cells(0).Value Then
                    If OldStrke = CStr(I + 1) Then
                        Exit For
                    End If
                    CboKe1.Text = ""
                    Select Case I + 1
                        Case 1
                            CboKe1.DataSource = DtBra
                        Case 2
                            CboKe1.DataSource = DtSup
                        Case 3
                            CboKe1.DataSource = DtCust
                    End Select
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                    Exit For
                End If
            Next
        End If
        CboKe1.Select()
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxKet when RBtnJnsSin1 is checked, or to CboDrM when RBtnJnsSin2 is
    ''' checked. Other keys compare column 1 of the matched row with OldStrkenm.
    ''' </summary>
    Private Sub CboKe1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboKe1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                If RBtnJnsSin1.Checked = True Then
                    TBoxKet.Focus()
                End If
                If RBtnJnsSin2.Checked = True Then
                    CboDrM.Focus()
                End If
            Case Else
                If CboKe1.Rows.Count > 0 Then
                    For I As Integer = 0 To CboKe1.Rows.Count - 1
                        If CboKe1.Text = CboKe1.Rows(I).Cells(0).Value Then
                            If OldStrkenm <> CboKe1.Rows(I).Cells(1).Value Then
                                If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                                    TBarM.Tools(1).SharedProps.Enabled = True
                                End If
                            End If
                            Exit For
                        End If
                    Next
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Tab starts line entry in GridKeluar. Any other key is treated as a remark edit and compared
    ''' with OldStrKet.
    ''' </summary>
    Private Sub TBoxKet_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKet.KeyUp
        Select Case e.KeyCode
            Case Keys.Tab
                ' A first row is seeded only when the grid is empty. Otherwise the existing first
                ' row is used.
                If GridKeluar.Rows.Count = 0 Then
                    Dim dr As DataRow
                    dr = DTKeluar.NewRow
                    ' The seeded row gets column 0 = 1, column 4 = 0 and column 8 = 1. Because
                    ' column 8 is not 0, GridKeluar_BeforeRowsDeleted removes such a row from the
                    ' grid without issuing database deletes.
                    dr(0) = 1
                    dr(4) = 0
                    dr(8) = 1
                    DTKeluar.Rows.Add(dr)
                    GridKeluar.Refresh()
                    GridKeluar.Rows(0).Activate()
                    ' With one row the count is 1, and 1 Mod 2 = 1, so the seeded row always gets
                    ' khaki/white shading and a Gainsboro second colour on cell 14.
                    If GridKeluar.Rows.Count Mod 2 = 1 Then
                        GridKeluar.ActiveRow.CellAppearance.BackColor = Color.Khaki
                        GridKeluar.ActiveRow.CellAppearance.BackColor2 = Color.White
                        GridKeluar.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                        GridKeluar.ActiveRow.Cells(14).Appearance.BackColor2 = Color.Gainsboro
                    End If
                End If
                ' Row 0, cell 1 is activated whether or not it was just added.
                GridKeluar.Rows(0).Activate()
                GridKeluar.ActiveRow.Cells(1).Activate()
                ' SendKeys queues two F2 keystrokes to whichever control has focus when they are
                ' processed, which here is the just-activated grid cell.
                SendKeys.Send("{F2}")
                SendKeys.Send("{F2}")
            Case Else
                If TBoxKet.Text <> OldStrKet Then
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same change check as the Else branch of CboKe1_KeyUp, followed by the focus move that Enter
    ''' gives.
    ''' </summary>
    Private Sub CboKe1_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboKe1.RowSelected
        If CboKe1.Rows.Count > 0 Then
            For I As Integer = 0 To CboKe1.Rows.Count - 1
                If CboKe1.Text = CboKe1.Rows(I).Cells(0).Value Then
                    If OldStrkenm <> CboKe1.Rows(I).Cells(1).Value Then
                        If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                    Exit For
                End If
            Next
        End If

        If RBtnJnsSin1.Checked = True Then
            TBoxKet.Focus()
        End If
        If RBtnJnsSin2.Checked = True Then
            CboDrM.Focus()
        End If
    End Sub

    Private Sub GridKeluar_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridKeluar.BeforeRowsDeleted
        Dim Boodelete As DialogResult
        ' The grid's built-in confirmation is suppressed; a custom prompt is shown further down
        ' instead.
        e.DisplayPromptMsg = False
        ' Deletion is cancelled silently when intDelete is 0 or OldStrdst is "006".
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If

        Dim MyTra As New ObteNiaTra
        ' With BooPOSEdit False, an F_edit result of 1 blocks the delete. With BooPOSEdit True and
        ' intspecial 0, F_edit is called but cannot block, and BooPOSEdit is reset. With
        ' BooPOSEdit True and intspecial non-zero, this check is skipped and BooPOSEdit stays
        ' True.
        If BooPOSEdit = False Or intspecial = 0 Then
            If MyTra.F_edit(DTPTgl.Value) = 1 And BooPOSEdit = False Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                e.Cancel = True
                Exit Sub
            Else
                ' Resetting BooPOSEdit means the next deletion goes through the F_edit check
                ' again.
                BooPOSEdit = False
            End If
        End If

        ' The prompt names the active row. Both deletes act on every row the grid passes in e.
        Boodelete = MessageBox.Show("Hapus baris " & GridKeluar.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If DialogResult.No = Boodelete Then
            e.Cancel = True
            Exit Sub
        End If
        ' Only rows whose cell 8 is 0 touch the database. Other rows are simply removed from the
        ' grid once the prompt is confirmed.
        For Each dr As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
        If dr.Cells(8).Value = 0 Then
            ' F_Period must return "O" for the form date. Any other result cancels the whole
            ' deletion.
            If MyTra.F_Period(DTPTgl.Value) = "O" Then
                Dim Drno, Drli As Integer
                Dim DelConn As New MySqlConnection
                ' TBoxNo.Text must parse as an integer. It is parsed before the Try block, so a
                ' parse failure does not reach the Catch below.
                Drno = Integer.Parse(TBoxNo.Text)
                Drli = CInt(dr.Cells(10).Value)
                DelConn = F_con(Strsvr, strusr, strpass, StrdbMain)
                Try
                    DelConn.Open()
                    ' The trdsinfa detail line is keyed by branch strgbra, transaction number and
                    ' the row's cell 10 line number, all passed as parameters.
                    mySQL = "DELETE FROM trdsinfa WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line"
                    myCommand = New MySqlCommand(mySQL, DelConn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(Drno))
                    myCommand.Parameters.AddWithValue("@line", CStr(Drli))
                    myCommand.ExecuteNonQuery()
                    ' When cell 6 is 1, the matching trdserfa rows are also deleted. They are
                    ' keyed by form code, transaction number and the trimmed text of cells 12, 13
                    ' and 14.
                    If dr.Cells(6).Value = 1 Then
                        mySQL = "DELETE FROM `trdserfa` WHERE `branch`=@branch AND `form_code`=@formcode AND `trno`=@trno AND `product`=@product AND `colli`=@colli AND location=@location"
                        myCommand = New MySqlCommand(mySQL, DelConn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@formcode", strformcode)
                        myCommand.Parameters.AddWithValue("@trno", CStr(Drno))
                        myCommand.Parameters.AddWithValue("@product", dr.Cells(12).Text.Trim)
                        myCommand.Parameters.AddWithValue("@colli", dr.Cells(13).Text.Trim)
                        myCommand.Parameters.AddWithValue("@location", dr.Cells(14).Text.Trim)
                        myCommand.ExecuteNonQuery()
                    End If
                Catch MYSQLERR As Exception
                    ' The rows stay in the grid when a delete fails.
                    MessageBox.Show("Error Code " & MYSQLERR.Message)
                    ' Setting Cancel stops the grid from removing rows.
                    e.Cancel = True
                End Try
                ' The connection is closed after both success and failure, because the Catch does
                ' not leave the method.
                DelConn.Close()
                ' Leaving the loop stops database deletes for the remaining rows. Deletes already
                ' run for earlier rows are not undone here.
                If e.Cancel Then Exit For
            Else
                ' A period that is not "O" shows a message and cancels before any delete for this
                ' row.
                MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
                e.Cancel = True
                Exit Sub
            End If
        End If
        Next
    End Sub

#End Region


End Class
