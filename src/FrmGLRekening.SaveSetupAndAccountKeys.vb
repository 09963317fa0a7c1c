' Keeps general-ledger account settings in MySQL and drives editing of four account grids. A save
' routine writes the profit/loss formulas, the branch's setup accounts and the per-product account
' mappings. Grid row-activation handlers load the chosen row into the edit fields and remember its
' values; key and value-change handlers compare the fields against those values. They either
' enable the save tool (toolbar index 1) when the create or edit permission flag is 1, or put back
' key fields that may not change on an existing record. The shared flag boobaru picks the path:
' True means a new record is being entered and False means an existing one is being edited, and
' every activation handler leaves it False with the save tool disabled.
Partial Public Class FrmGLRekening
    Inherits Form

    ''' <summary>
    ''' strstat "D" blanks the branch's profit/loss accounts; any other value writes master_setup
    ''' and master_setup1 (insert or update chosen by boobaru and boobaru1) and then syncs
    ''' product_rekening from DtPenting. The statements run one after another on one connection, so
    ''' an exception part way leaves the earlier writes in place and only the message is shown.
    ''' </summary>
    Private Sub PSaved5(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim bol As Boolean = False
        Dim Scon As MySql.Data.MySqlClient.MySqlConnection
        Dim SCom As MySql.Data.MySqlClient.MySqlCommand
        Dim strx1, strx, strpesan, strzpsn As String
        Dim rowx As DataRow
        Dim intNo As Integer
        strzpsn = ""
        strpesan = ""
        ' Commits any pending cell edit in GrdProduk before any data is read below.
        GrdProduk.UpdateData()

        Scon = New MySql.Data.MySqlClient.MySqlConnection
        SCom = New MySql.Data.MySqlClient.MySqlCommand

        ' The working connection comes from F_con using the module's server, user, password and GL
        ' database settings, replacing the object created just above.
        Scon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        strx1 = ""
        Try
            Scon.Open()
            ' Delete mode: the current-year and retained profit/loss accounts in master_setup1 are
            ' cleared only for branch strgbra.
            If strstat = "D" Then
                strx1 = "UPDATE `master_setup` set `rumus_rlkotor`='',`rumus_rlusaha`='',`rumus_rlpbersih`='' ;"
                strx1 = "UPDATE `master_setup1` set `rek_lr_thn_berjalan`='',`rek_lr_thn_ditahan`='' where branch=@branch;"
                SCom = New MySql.Data.MySqlClient.MySqlCommand(strx1, Scon)
                SCom.Parameters.AddWithValue("@branch", strgbra)
                SCom.ExecuteNonQuery()
            Else
                ' A new setup inserts one master_setup row; otherwise the UPDATE has no WHERE
                ' clause, so every row in master_setup gets the three formulas.
                If boobaru = True Then
                    strx1 = "INSERT INTO `master_setup`(`rumus_rlkotor`,`rumus_rlusaha`,`rumus_rlpbersih`) values(@rlkotor,@rlusaha,@rlbersih)"
                Else
                    strx1 = "UPDATE `master_setup` set `rumus_rlkotor`=@rlkotor,`rumus_rlusaha`=@rlusaha,`rumus_rlpbersih`=@rlbersih"
                End If
                If strx1.Trim <> "" Then
                    SCom = New MySql.Data.MySqlClient.MySqlCommand(strx1, Scon)
                    SCom.Parameters.AddWithValue("@rlkotor", TBoxLRKotor.Text.Trim)
                    SCom.Parameters.AddWithValue("@rlusaha", TBoxLRUsaha.Text.Trim)
                    SCom.Parameters.AddWithValue("@rlbersih", TBoxLRBersih.Text.Trim)
                    SCom.ExecuteNonQuery()
                End If
                strx1 = ""
                ' boobaru1 decides insert or update for this branch's master_setup1 row. Only the
                ' two profit/loss accounts are trimmed; the bank, output-tax, equity and
                ' cash-in-transit fields go in as typed.
                If boobaru1 = True Then
                    strx1 = "INSERT INTO `master_setup1`(`branch`,`rek_lr_thn_berjalan`,`rek_lr_thn_ditahan`,`rek_bank`,`rek_ppn_keluaran`,`kode_rek_equitas`,rek_cash_in_transit) values(@branch,@berjalan,@ditahan,@bank,@ppnk,@equitas,@cit)"
                Else
                    strx1 = "UPDATE `master_setup1` set `rek_lr_thn_berjalan`=@berjalan,`rek_lr_thn_ditahan`=@ditahan,`rek_bank`=@bank,`rek_ppn_keluaran`=@ppnk,`kode_rek_equitas`=@equitas,rek_cash_in_transit=@cit where branch=@branch"
                End If
                If strx1.Trim <> "" Then
                    SCom = New MySql.Data.MySqlClient.MySqlCommand(strx1, Scon)
                    SCom.Parameters.AddWithValue("@branch", strgbra)
                    SCom.Parameters.AddWithValue("@berjalan", TBoxLRBerjalan.Text.Trim)
                    SCom.Parameters.AddWithValue("@ditahan", TBoxLRDitahan.Text.Trim)
                    SCom.Parameters.AddWithValue("@bank", TBoxBank.Text)
                    SCom.Parameters.AddWithValue("@ppnk", TBoxPPNK.Text)
                    SCom.Parameters.AddWithValue("@equitas", TBoxEquitas.Text)
                    SCom.Parameters.AddWithValue("@cit", TBoxCiT.Text)
                    SCom.ExecuteNonQuery()
                End If
                ' Product rows are turned into one multi-row INSERT (strx) plus a run of
                ' UPDATE/DELETE statements (strx1), all on one command. Parameters are numbered by
                ' intNo so every row gets its own @prodN, @persN, @penjN and @hppN, while @branch
                ' is shared.
                strx = "" : strx1 = ""
                intNo = 0
                SCom = New MySql.Data.MySqlClient.MySqlCommand("", Scon)
                SCom.Parameters.AddWithValue("@branch", strgbra)
                ' Column 5 = 1 marks a mapping to insert and column 6 = 1 one already saved;
                ' because of ElseIf a row with both set takes only the insert path. Example: A
                ' (col5=1, accounts set) becomes @prod1 in the VALUES list, B (col6=1, all blank)
                ' becomes @prod2 in a delete, and C (col5=1, all blank) is skipped and gets no
                ' number.
                For Each rowx In DtPenting.Rows
                    If rowx(5) = 1 Then
                        ' A new mapping is inserted only when at least one of the inventory, sales
                        ' or cost-of-goods accounts (columns 1 to 3) has text.
                        If rowx(1).ToString <> "" Or rowx(2).ToString <> "" Or rowx(3).ToString <> "" Then
                            intNo = intNo + 1
                            SCom.Parameters.AddWithValue("@prod" & intNo, rowx(0).ToString)
                            SCom.Parameters.AddWithValue("@pers" & intNo, rowx(1).ToString)
                            SCom.Parameters.AddWithValue("@penj" & intNo, rowx(2).ToString)
                            SCom.Parameters.AddWithValue("@hpp" & intNo, rowx(3).ToString)
                            ' The first tuple opens the VALUES list and each later one is appended
                            ' as ",(...)" on a new line.
                            If strx.Trim = "" Then
                                strx = " values(@branch,@prod" & intNo & ",@pers" & intNo & ",@penj" & intNo & ",@hpp" & intNo & ")"
                            Else
                                strx = strx & vbNewLine & " ,(@branch,@prod" & intNo & ",@pers" & intNo & ",@penj" & intNo & ",@hpp" & intNo & ")"

                            End If

                        End If
                    ElseIf rowx(6) = 1 Then
                        ' An existing mapping is numbered and given all four parameters even when
                        ' it ends up deleted, where only @prodN is used.
                        intNo = intNo + 1
                        SCom.Parameters.AddWithValue("@prod" & intNo, rowx(0).ToString)
                        SCom.Parameters.AddWithValue("@pers" & intNo, rowx(1).ToString)
                        SCom.Parameters.AddWithValue("@penj" & intNo, rowx(2).ToString)
                        SCom.Parameters.AddWithValue("@hpp" & intNo, rowx(3).ToString)
                        ' All three accounts empty removes the mapping for this branch and
                        ' product; otherwise the three accounts are updated in place.
                        If rowx(1).ToString = "" And rowx(2).ToString = "" And rowx(3).ToString = "" Then
                            If strx1.Trim = "" Then
                                strx1 = " delete from product_rekening where branch=@branch and product=@prod" & intNo & ";"
                            Else
                                strx1 = strx1 & vbNewLine & " delete from product_rekening where branch=@branch and product=@prod" & intNo & ";"
                            End If
                        Else
                            If strx1.Trim = "" Then
                                strx1 = " update product_rekening set `rek_persediaan`=@pers" & intNo & ",`rek_penjualan`=@penj" & intNo & ",`rek_hpp`=@hpp" & intNo & " where branch=@branch and product=@prod" & intNo & ";"
                            Else
                                strx1 = strx1 & vbNewLine & " update product_rekening set `rek_persediaan`=@pers" & intNo & ",`rek_penjualan`=@penj" & intNo & ",`rek_hpp`=@hpp" & intNo & " where branch=@branch and product=@prod" & intNo & ";"
                            End If
                        End If
                    End If
                Next
                ' The INSERT header is added only when at least one tuple was built, so no empty
                ' INSERT is sent.
                If strx <> "" Then
                    strx = "INSERT INTO product_rekening (`branch`,`product`,`rek_persediaan`,`rek_penjualan`,`rek_hpp`) " & strx & ";"
                End If
                ' The INSERT goes first, followed by the updates and deletes, sent together as one
                ' multi-statement command; when neither list has anything, no query is run.
                If strx <> "" Or strx1 <> "" Then
                    strx = strx & vbNewLine & strx1
                    SCom.CommandText = strx
                    SCom.ExecuteNonQuery()
                End If

            End If
            strpes = ""
            If strstat = "D" Then
                ' The confirmation names whatever is in TBoxSSNama, whichever setting was saved.
                MessageBox.Show(TBoxSSNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxSSNama.Text & " telah disimpan")
            End If

        Catch ex As Exception
            ' Errors are only reported, not rethrown, so the close, cursor reset and Pclear below
            ' run after success and failure alike.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        Scon.Close()
        Me.Cursor = Cursors.Default
        Pclear()
    End Sub
    ''' <summary>
    ''' Activating a table-account row disables save and delete, loads cells 1 to 4 (code, name and
    ''' two types) into the fields and records them as the old values the change handlers compare
    ''' against. Delete comes back only when intDelete is 1.
    ''' </summary>
    Private Sub GrdTblRek_AfterRowActivate(sender As Object, e As EventArgs) Handles GrdTblRek.AfterRowActivate
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        OldTStrkode = GrdTblRek.ActiveRow.Cells(1).Text
        OldTJT = GrdTblRek.ActiveRow.Cells(3).Text
        OldTJS = GrdTblRek.ActiveRow.Cells(4).Text
        TBoxTNama.Text = GrdTblRek.ActiveRow.Cells(2).Text
        CBoxTJenis1.Text = GrdTblRek.ActiveRow.Cells(3).Text
        CBoxTJenis2.Text = GrdTblRek.ActiveRow.Cells(4).Text
        TBoxTKode.Text = OldTStrkode
        OldTStrnama = TBoxTNama.Text
        ' The old type values are re-read trimmed from the combo boxes, so later comparisons use
        ' the text the combos show after assignment, not the raw cell text.
        OldTJT = CBoxTJenis1.Text.Trim
        OldTJS = CBoxTJenis2.Text.Trim

        ' False puts the form in edit mode, which makes TBoxKode_TextChanged put back any change
        ' to the code.
        boobaru = False
        ErrProv.Clear()
        If intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
    End Sub
    Private Sub GrdRek_AfterRowActivate(sender As Object, e As EventArgs) Handles GrdRek.AfterRowActivate
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Old values are captured before the fields are filled, so the change handlers fired by
        ' these assignments see equal text and take no action.
        OldRStrkode = GrdRek.ActiveRow.Cells(1).Text
        OldRStrNo = GrdRek.ActiveRow.Cells(2).Text
        CBoRKode.Text = GrdRek.ActiveRow.Cells(1).Text
        TBoxRNama.Text = GrdRek.ActiveRow.Cells(3).Text
        TBoxRNo.Text = OldRStrNo
        OldRStrnama = TBoxRNama.Text

        boobaru = False
        ErrProv.Clear()
        If intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Loads cells 1, 2, 3 and 5 of the sub-account row. Because OldSStrNo is set first, assigning
    ''' CBoSNoRek matches it and the DtReke lookup in its ValueChanged handler is not triggered.
    ''' </summary>
    Private Sub GrdSRek_AfterRowActivate(sender As Object, e As EventArgs) Handles GrdSRek.AfterRowActivate
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        OldSStrNo = GrdSRek.ActiveRow.Cells(1).Text
        OldSStrSNo = GrdSRek.ActiveRow.Cells(2).Text
        CBoSNoRek.Text = GrdSRek.ActiveRow.Cells(1).Text
        TBoxSNo.Text = GrdSRek.ActiveRow.Cells(2).Text
        TBoxSNama.Text = GrdSRek.ActiveRow.Cells(3).Text
        OldRJS = GrdSRek.ActiveRow.Cells(5).Text
        CBoxRJenis.Text = GrdSRek.ActiveRow.Cells(5).Text
        OldRJS = CBoxRJenis.Text
        OldSStrnama = TBoxSNama.Text
        boobaru = False
        ErrProv.Clear()
        If intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Loads cells 1 to 4 (account, branch, sub-account number and name) into the fields, storing
    ''' each as its old value before assigning it.
    ''' </summary>
    Private Sub GrdSRek1_AfterRowActivate(sender As Object, e As EventArgs) Handles GrdSRek1.AfterRowActivate
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        OldSSStrNo = GrdSRek1.ActiveRow.Cells(1).Text
        OldSSStrCab = GrdSRek1.ActiveRow.Cells(2).Text
        OldSSStrSNo = GrdSRek1.ActiveRow.Cells(3).Text
        OldSSStrnama = GrdSRek1.ActiveRow.Cells(4).Text
        CBoSSNoRek.Text = GrdSRek1.ActiveRow.Cells(1).Text
        CboCab.Text = OldSSStrCab
        TBoxSSNo.Text = OldSSStrSNo
        TBoxSSNama.Text = OldSSStrnama

        boobaru = False
        ErrProv.Clear()
        If intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
    End Sub

    Private Sub TBoxKode_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxTKode.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxTNama.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On an existing record the code is put back and an error shown. Setting Text raises this
    ''' event again, but the text then equals OldTStrkode, so it stops there.
    ''' </summary>
    Private Sub TBoxKode_TextChanged(sender As Object, e As EventArgs) Handles TBoxTKode.TextChanged
        If boobaru = False And TBoxTKode.Text <> OldTStrkode Then
            ErrProv.SetError(TBoxTKode, "Kode Tabel Rekeing tidak boleh diganti")
            TBoxTKode.Text = OldTStrkode
            TBoxTKode.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Enter moves on to the first type combo. Any other key enables save when the name differs
    ''' from the stored one, gated by intCreate for a new record and intEdit for an existing one;
    ''' the handlers below follow the same rule.
    ''' </summary>
    Private Sub TBoxTNama_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxTNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBoxTJenis1.Focus()
            Case Else
                If TBoxTNama.Text <> OldTStrnama Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub CBoxTJenis1_KeyUp(sender As Object, e As KeyEventArgs) Handles CBoxTJenis1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBoxTJenis2.Focus()
            Case Else
                If CBoxTJenis1.Text <> OldTJT Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Covers picks from the list, which raise no KeyUp; any exception is ignored.
    ''' </summary>
    Private Sub CBoxTJenis1_SelectedValueChanged(sender As Object, e As EventArgs) Handles CBoxTJenis1.SelectedValueChanged
        Try
            If CBoxTJenis1.Text <> OldTJT Then
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any key other than Enter compares the second type against OldTJS to decide whether save is
    ''' enabled.
    ''' </summary>
    Private Sub CBoxTJenis2_KeyUp(sender As Object, e As KeyEventArgs) Handles CBoxTJenis2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBoxTJenis2.Focus()
            Case Else
                If CBoxTJenis2.Text <> OldTJS Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub CBoxTJenis2_SelectedValueChanged(sender As Object, e As EventArgs) Handles CBoxTJenis2.SelectedValueChanged
        Try
            If CBoxTJenis2.Text <> OldTJS Then
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A changed account code enables save on a new record; on an existing one the code is put back
    ''' and focus returned.
    ''' </summary>
    Private Sub CBoRKode_KeyUp(sender As Object, e As KeyEventArgs) Handles CBoRKode.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRNo.Focus()
            Case Else
                If CBoRKode.Text <> OldRStrkode Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        ErrProv.SetError(TBoxTKode, "Kode Rekening tidak boleh diganti")
                        CBoRKode.Text = OldRStrkode
                        CBoRKode.Focus()
                        Exit Sub
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Same rule for changes made through the dropdown rather than typing.
    ''' </summary>
    Private Sub CBoRKode_ValueChanged(sender As Object, e As EventArgs) Handles CBoRKode.ValueChanged
        If CBoRKode.Text <> OldRStrkode Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                ErrProv.SetError(TBoxTKode, "Kode Rekening tidak boleh diganti")
                CBoRKode.Text = OldRStrkode
                CBoRKode.Focus()
                Exit Sub
            End If
        End If
    End Sub
    Private Sub TBoxRNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxRNo.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxRNama.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The account number of an existing record cannot change; the text is put back to OldRStrNo.
    ''' </summary>
    Private Sub TBoxRNo_TextChanged(sender As Object, e As EventArgs) Handles TBoxRNo.TextChanged
        If boobaru = False And TBoxRNo.Text <> OldRStrNo Then
            ErrProv.SetError(TBoxTKode, "No. Rekening tidak boleh diganti")
            TBoxRNo.Text = OldRStrNo
            TBoxRNo.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Enter does nothing here; other keys compare the name against OldRStrnama.
    ''' </summary>
    Private Sub TBoxRNama_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxRNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If TBoxRNama.Text <> OldRStrnama Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' A changed parent account number is looked up in DtReke by its Rekening column, with single
    ''' quotes doubled for the filter expression. Column 2 of the first match fills CBoxRJenis; with
    ''' no match the type is left as is.
    ''' </summary>
    Private Sub CBoSNoRek_KeyUp(sender As Object, e As KeyEventArgs) Handles CBoSNoRek.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSNo.Focus()
            Case Else
                If CBoSNoRek.Text <> OldSStrNo Then
                    Dim Rows() As DataRow
                    Dim Row As DataRow
                    Dim I As Integer

                    Rows = DtReke.Select("Rekening='" + CBoSNoRek.Text.Trim.Replace("'", "''") + "'", "Rekening")
                    ' The loop exits after its first pass, so only the first row of the sorted
                    ' result is used.
                    For I = 0 To Rows.Length - 1 Step 1
                        Row = Rows(I)
                        CBoxRJenis.Text = Row(2)
                        Exit For
                    Next
                    ' New record: save is enabled if intCreate is 1. Existing record: the account
                    ' number is put back to OldSStrNo.
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        ErrProv.SetError(TBoxTKode, "No. Rekening tidak boleh diganti")
                        CBoSNoRek.Text = OldSStrNo
                        CBoSNoRek.Focus()
                        Exit Sub
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Same lookup and rule when the account number changes through the dropdown.
    ''' </summary>
    Private Sub CBoSNoRek_ValueChanged(sender As Object, e As EventArgs) Handles CBoSNoRek.ValueChanged
        If CBoSNoRek.Text <> OldSStrNo Then
            Dim Rows() As DataRow
            Dim Row As DataRow
            Dim I As Integer

            Rows = DtReke.Select("Rekening='" + CBoSNoRek.Text.Trim.Replace("'", "''") + "'", "Rekening")
            For I = 0 To Rows.Length - 1 Step 1
                Row = Rows(I)
                CBoxRJenis.Text = Row(2)
                Exit For
            Next
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                ErrProv.SetError(TBoxTKode, "No. Rekening tidak boleh diganti")
                CBoSNoRek.Text = OldSStrNo
                CBoSNoRek.Focus()
                Exit Sub
            End If
        End If
    End Sub
    Private Sub TBoxSNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxSNo.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxSNama.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The sub-account number of an existing record cannot change; the text is put back to
    ''' OldSStrSNo.
    ''' </summary>
    Private Sub TBoxSNo_TextChanged(sender As Object, e As EventArgs) Handles TBoxSNo.TextChanged
        If boobaru = False And TBoxSNo.Text <> OldSStrSNo Then
            ErrProv.SetError(TBoxTKode, "No. Sub Rekening tidak boleh diganti")
            TBoxSNo.Text = OldSStrSNo
            TBoxSNo.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to the type combo; other keys compare the sub-account name against OldSStrnama.
    ''' </summary>
    Private Sub TBoxSNama_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxSNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBoxRJenis.Focus()
            Case Else
                If TBoxSNama.Text <> OldSStrnama Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select

    End Sub

End Class
