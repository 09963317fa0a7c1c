' Saves, updates or deletes one trhsrnefa transaction row from the form's fields, and handles the
' keys and mouse clicks that move focus between the header fields and enable the save tool. PSaved
' is the only write path. It checks the period and closing state through ObteNiaTra, then the
' permission flags and required fields. It turns display texts into codes through the combo rows,
' then runs a DELETE, an INSERT or an UPDATE of only the changed columns. The handlers share form
' state with PSaved: the boobaru new-record flag, the intCreate/intEdit/intDelete permissions,
' strkodetipe and the Old* fields. They compare current values against the Old* fields to decide
' whether TBarM.Tools(1) is enabled.
Imports MySql.Data.MySqlClient
Imports NorneMex.NorneMexMod
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class FrmMasukSEV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strstat "D" deletes the record; any other value saves it, as an INSERT when boobaru is True
    ''' and as an UPDATE otherwise. Validation failures return before any database work. Once the
    ''' Try block is reached, PClear always runs at the end, whether or not the write succeeded.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim intedits As Integer
        Dim blnError As Boolean
        Dim loC As New ObteNiaTra
        blnError = False
        ' F_Period must return "O" for the transaction date; any other result stops the save
        ' before any field is checked.
        If loC.F_Period(DTPTgl.Value) <> "O" Then
            MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Exit Sub
        End If
        ' When BooPOSEdit is False, a result of 1 from F_edit blocks the save. When BooPOSEdit is
        ' True and intspecial is 0, F_edit still runs but its result cannot block. The flag is
        ' then cleared, so a later save is checked normally.
        If BooPOSEdit = False Or intspecial = 0 Then
            intedits = loC.F_edit(DTPTgl.Value)
            If BooPOSEdit = False And intedits = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Exit Sub
            End If
            BooPOSEdit = False
        End If
        ' The save stops only when all three permission flags are 0; it passes when any one of
        ' them is non-zero.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Exit Sub
        End If
        ' Each failed check sets its ErrProv message and continues, so every empty field is marked
        ' at once before the exit below.
        If CBoTipe.Text.Trim = "" Then
            ErrProv.SetError(CBoTipe, "Tipe transaksi tidak boleh kosong")
            blnError = True
        End If
        If CboDari.Text.Trim = "" Then
            ErrProv.SetError(CboDari, "Dari tidak boleh kosong")
            blnError = True
        End If
        If TboxRef.Text.Trim = "" Then
            ErrProv.SetError(TboxRef, "No. Referensi tidak boleh kosong")
            blnError = True
        End If
        ' At least one Ke radio button must be checked; the Dari buttons are not required.
        If RBtnKe1.Checked = False And RBtnKe2.Checked = False And RBtnKe3.Checked = False Then
            ErrProv.SetError(Label15, "MSISDN Ke harus dipilih")
            blnError = True
        End If
        If CBOMSIDNKe.Text.Trim = "" Then
            ErrProv.SetError(CBOMSIDNKe, "MSISDN Ke tidak boleh kosong")
            blnError = True
        End If
        If CEdtJlh.Value = 0 Then
            ErrProv.SetError(CEdtJlh, "Amount (Rp) tidak boleh nol(0)")
            blnError = True
        End If
        ' An existing record's number is the key of the UPDATE or DELETE, so it must still equal
        ' OldStrNo.
        If boobaru = False And TBoxNo.Text.Trim <> OldStrNo.Trim Then
            ErrProv.SetError(TBoxNo, "NO. Masuk tidak boleh diganti")
            blnError = True
        End If
        If blnError = True Then Exit Sub
        Dim Myconn As New MySqlConnection
        myCommand = New MySqlCommand(mySQL, Myconn)
        Dim intNoTrans, i, U As Integer
        ' The connection opened below is the one F_con returns for the main database.
        Myconn = CType(NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain), MySqlConnection)
        Dim StrtglXfer, StrTipe, StrTglTupNoRef, strkdDari, strMSISDNDari, strMSISDNKe, StrTupNoRef, strupdate As String
        mySQL = ""
        ' Dates are sent as eight-digit yyyyMMdd strings with no separators, in the invariant
        ' digit order.
        StrtglXfer = DTPTgl.Value.ToString("yyyyMMdd")
        StrTglTupNoRef = DtpTopUp.Value.ToString("yyyyMMdd")
        StrTupNoRef = TBoxJam.Text
        StrTipe = ""
        strkdDari = ""
        strMSISDNDari = ""
        strMSISDNKe = ""
        ' Column 0 of each CBoTipe row holds the display text and column 1 the stored code. If no
        ' row matches, StrTipe stays empty.
        For U = 0 To CBoTipe.Rows.Count - 1
            If CBoTipe.Text = CBoTipe.Rows(U).Cells(0).Value Then
                StrTipe = CBoTipe.Rows(U).Cells(1).Value
                Exit For
            End If
        Next
        ' Radio buttons map to codes: Dari 1 or 2 become "1" or "2", Ke 1 to 3 become "1" to "3".
        ' An unchecked Dari group leaves an empty string.
        If RBtnDari1.Checked = True Then
            strMSISDNDari = "1"
        End If
        If RBtnDari2.Checked = True Then
            strMSISDNDari = "2"
        End If
        If RBtnKe1.Checked = True Then
            strMSISDNKe = "1"
        End If
        If RBtnKe2.Checked = True Then
            strMSISDNKe = "2"
        End If
        If RBtnKe3.Checked = True Then
            strMSISDNKe = "3"
        End If
        Try
            Myconn.Open()
            If boobaru = True Then
                ' New records take their number from F_Generate for this branch and form code. A
                ' result of 0 means no running number is configured, so the method closes the
                ' connection and returns before writing.
                intNoTrans = loC.F_Generate(strgbra, strformcode)
                If intNoTrans = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    Myconn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' Existing records reuse the typed number; non-numeric text throws here and is
                ' handled by the Catch below.
                intNoTrans = Integer.Parse(TBoxNo.Text)
            End If
            ' The Dari code comes from the row whose column 0 text equals the combo text. If no
            ' row matches, strkdDari stays empty.
            For i = 0 To CboDari.Rows.Count - 1
                If CboDari.Text = CboDari.Rows(i).Cells(0).Text Then
                    strkdDari = CboDari.Rows(i).Cells(1).Text
                    Exit For
                End If
            Next
            mySQL = ""
            If strstat = "D" Then
                ' The delete is keyed only by branch and transaction number, and the number is
                ' passed as a string.
                mySQL = "DELETE FROM trhsrnefa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, Myconn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(intNoTrans))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If boobaru = True Then
                    ' The insert writes every column, including type, Ref_Cons and Refno, which
                    ' the update branch below never changes.
                    mySQL = "INSERT INTO trhsrnefa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`type`,`Ref_Cons`,`Refno`,`cd_from`,`Remarks`,`from`,`from_MSISDN`,`to`,`to_MSISDN`,`dt_topup`,`hour_topup`,`Refno1`,`Qty`,`modal`)"
                    mySQL = mySQL & " VALUES(@usr,@grp,@branch,@trno,@trdate,@type,@refcons,@refno,@cdfrom,@remarks,@fromcode,@frommsisdn,@tocode,@tomsisdn,@dttopup,@hourtopup,@refno1,@qty,@modal)"
                Else
                    ' The update builds its SET list only from fields that differ from their Old*
                    ' values, adding a comma before each part after the first. For example, if
                    ' only the remarks and amount changed, the statement becomes UPDATE
                    ' `trhsrnefa` SET `user_update`=@usr,`grpu`=@grp,`remarks`=@remarks,`qty`=@qty
                    ' WHERE the branch and number match.
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If
                    End If
                    If TboxKet.Text <> OldstrKet Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If
                    If strkdDari <> OldstrDari Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_from`=@cdfrom"
                        Else
                            mySQL = mySQL & ",`cd_from`=@cdfrom"
                        End If
                    End If
                    If strMSISDNDari <> OldStrMSISDNDari Then
                        If mySQL.Trim = "" Then
                            mySQL = "`from`=@fromcode"
                        Else
                            mySQL = mySQL & ",`from`=@fromcode"
                        End If
                    End If
                    If CBOMSIDNDari.Text <> OldStrMSISDNDariNo Then
                        If mySQL.Trim = "" Then
                            mySQL = "`from_MSISDN`=@frommsisdn"
                        Else
                            mySQL = mySQL & ",`from_MSISDN`=@frommsisdn"
                        End If
                    End If
                    If strMSISDNKe <> OldStrMSISDNKe Then
                        If mySQL.Trim = "" Then
                            mySQL = "`to`=@tocode"
                        Else
                            mySQL = mySQL & ",`to`=@tocode"
                        End If
                    End If
                    If CBOMSIDNKe.Text <> OldStrMSISDNKeNo Then
                        If mySQL.Trim = "" Then
                            mySQL = "`to_MSISDN`=@tomsisdn"
                        Else
                            mySQL = mySQL & ",`to_MSISDN`=@tomsisdn"
                        End If
                    End If
                    ' The top-up hour comes from TBoxJam and is compared with OldJam.
                    If StrTupNoRef <> OldJam Then
                        If mySQL.Trim = "" Then
                            mySQL = "`hour_topup`=@hourtopup"
                        Else
                            mySQL = mySQL & ",`hour_topup`=@hourtopup"
                        End If
                    End If
                    If TboxTupNoRef.Text <> OldTupNoRef Then
                        If mySQL.Trim = "" Then
                            mySQL = "`Refno1`=@refno1"
                        Else
                            mySQL = mySQL & ",`Refno1`=@refno1"
                        End If
                    End If
                    If DtpTopUp.Value.ToString("yyyyMMdd") <> OldDTPTopUp.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`dt_topup`=@dttopup"
                        Else
                            mySQL = mySQL & ",`dt_topup`=@dttopup"
                        End If
                    End If
                    If CEdtJlh.Value <> OldDecJlh Then
                        If mySQL.Trim = "" Then
                            mySQL = "`qty`=@qty"
                        Else
                            mySQL = mySQL & ",`qty`=@qty"
                        End If
                    End If
                    If CEdtModal.Value <> OldDecModal Then
                        If mySQL.Trim = "" Then
                            mySQL = "`modal`=@modal"
                        Else
                            mySQL = mySQL & ",`modal`=@modal"
                        End If
                    End If
                    ' If nothing differs, mySQL stays empty and no statement runs. The user and
                    ' group stamps are written only when at least one field changed.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@usr,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhsrnefa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If
                ' Every parameter is added whichever placeholders the built statement holds, so
                ' one block serves the INSERT and any UPDATE subset.
                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, Myconn)
                    myCommand.Parameters.AddWithValue("@usr", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(intNoTrans))
                    myCommand.Parameters.AddWithValue("@trdate", StrtglXfer)
                    myCommand.Parameters.AddWithValue("@type", StrTipe)
                    myCommand.Parameters.AddWithValue("@refcons", CboCons.Text)
                    myCommand.Parameters.AddWithValue("@refno", TboxRef.Text)
                    myCommand.Parameters.AddWithValue("@cdfrom", strkdDari)
                    myCommand.Parameters.AddWithValue("@remarks", TboxKet.Text)
                    myCommand.Parameters.AddWithValue("@fromcode", strMSISDNDari)
                    myCommand.Parameters.AddWithValue("@frommsisdn", CBOMSIDNDari.Text)
                    myCommand.Parameters.AddWithValue("@tocode", strMSISDNKe)
                    myCommand.Parameters.AddWithValue("@tomsisdn", CBOMSIDNKe.Text)
                    myCommand.Parameters.AddWithValue("@dttopup", StrTglTupNoRef)
                    myCommand.Parameters.AddWithValue("@hourtopup", StrTupNoRef)
                    myCommand.Parameters.AddWithValue("@refno1", TboxTupNoRef.Text)
                    myCommand.Parameters.AddWithValue("@qty", CEdtJlh.Value)
                    myCommand.Parameters.AddWithValue("@modal", CEdtModal.Value)
                    myCommand.ExecuteNonQuery()
                End If
            End If
            strupdate = ""
            ' The message joins TBoxCons text, a dot and the number. It is shown even when an
            ' unchanged record produced no statement.
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & intNoTrans & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & intNoTrans & " telah disimpan ")
            End If
        Catch myerror As Exception
            ' Any exception, from parsing or from MySQL, is only shown. Execution then falls
            ' through to close the connection and call PClear, so the form is cleared after a
            ' failed save too.
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        Myconn.Close()
        Me.Cursor = Cursors.Default
        PClear()
    End Sub

    ''' <summary>
    ''' F1 fills the number from the FBrw "trno" browser. Enter loads the record through FTampil0;
    ''' if that fails, the form is cleared and focus returns here.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                If FTampil0(TBoxNo.Text) = False Then
                    ErrProv.SetError(TBoxNo, "No. Masuk tidak ketemu")
                    PClear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            Else
                ' An empty number means a new entry; with create permission in new mode, the save
                ' tool is enabled right away.
                If intCreate = 1 And boobaru = True Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            ' After a successful load or an empty-number Enter, input continues at the transaction
            ' date.
            DTPTgl.Focus()
        End If
    End Sub

    Private Sub TBoxNo_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        ' A right click opens the same "trno" browser as F1.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub

    Private Sub DTPTgl_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBoTipe.Focus()
            Case Else
                ' Any key except Enter compares the date by day only, so a change of time of day
                ' alone does not count as a change.
                If (DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd")) Then
                    ' The save tool is enabled for new records when the user has create
                    ' permission, or for existing records when the user has edit permission and
                    ' OldStrdst is not "006". The same condition gates the other field handlers
                    ' below.
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' strkodetipe is set here and read by the reference, remarks and modal handlers to choose
    ''' browsing, lookups and focus order.
    ''' </summary>
    Private Sub CboTipe_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoTipe.ValueChanged
        If CBoTipe.Text <> OldstrTipe Then
            Dim strFilePath As String = ""
            Dim i, z, x As Integer
            For i = 0 To CBoTipe.Rows.Count - 1
                If CBoTipe.Text = CBoTipe.Rows(i).Cells(0).Value Then
                    strkodetipe = CBoTipe.Rows(i).Cells(1).Value
                    Exit For
                End If
            Next
            ' Type "001" locks CEdtModal; every other type allows it.
            If strkodetipe = "001" Then
                CEdtModal.Enabled = False
            Else
                CEdtModal.Enabled = True
            End If
            ' The settings are applied inside the loop, so an empty CboCons leaves them unchanged.
            ' For "001" the first row whose column 2 is "POS" is selected and CboDari is bound to
            ' DtSup and disabled. For other types the first "WKS" row is selected and CboDari is
            ' bound to DtBra.
            For z = 0 To CboCons.Rows.Count - 1
                If strkodetipe = "001" Then
                    CboDari.Enabled = False
                    GBoxDari.Visible = False
                    RBtnKe1.Visible = True
                    If CboCons.Rows(z).Cells(2).Value = "POS" Then
                        CboCons.Text = CboCons.Rows(z).Cells(0).Value
                        CboDari.DataSource = DtSup
                        Exit For
                    End If
                Else
                    CboDari.Enabled = True
                    GBoxDari.Visible = False
                    RBtnKe1.Visible = True
                    If CboCons.Rows(z).Cells(2).Value = "WKS" Then
                        CboCons.Text = CboCons.Rows(z).Cells(0).Value
                        CboDari.DataSource = DtBra
                        Exit For
                    End If
                End If
            Next
            ' For an existing record, the text is set back to the row whose code equals
            ' OldstrTipe, so the stored type stays as loaded.
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                For x = 0 To CBoTipe.Rows.Count - 1
                    If OldstrTipe = CBoTipe.Rows(x).Cells(1).Value Then
                        CBoTipe.Text = CBoTipe.Rows(x).Cells(0).Value
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub CboTipe_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoTipe.KeyUp
        Dim i As Integer
        Select Case e.KeyCode
            Case Keys.Enter
                TboxRef.Focus()
            Case Else
                ' Any non-Enter key restores the text of the row whose code equals OldstrTipe,
                ' when such a row exists, and then reapplies the CEdtModal lock from strkodetipe.
                For i = 0 To CBoTipe.Rows.Count - 1
                    If OldstrTipe = CBoTipe.Rows(i).Cells(1).Value Then
                        CBoTipe.Text = CBoTipe.Rows(i).Cells(0).Value
                        Exit For
                    End If
                Next
                If strkodetipe = "001" Then
                    CEdtModal.Enabled = False
                Else
                    CEdtModal.Enabled = True
                End If
        End Select
    End Sub

    Private Sub TboxRef_Keyup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxRef.KeyUp
        ' F1 browsing through "trno2" works only for type "001". For an existing "001" record, any
        ' other key restores OldstrRef, so its reference cannot be edited.
        If e.KeyCode = Keys.F1 Then
            If strkodetipe = "001" Then
                TboxRef.Text = FBrw("trno2", TboxRef.Text)
            End If
        ElseIf strkodetipe = "001" And boobaru = False Then
            TboxRef.Text = OldstrRef
        ElseIf TboxRef.Text <> OldstrRef Then
            If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If TboxRef.Text.Trim <> "" Then
                If strkodetipe = "001" Then
                    ' An unknown PO number blocks only new records; for existing ones the lookup
                    ' result is ignored.
                    If FTampilPO(TboxRef.Text) = False And boobaru = True Then
                        ErrProv.SetError(TboxRef, "No. PO SEV tidak ketemu")
                        PClear()
                        TboxRef.Focus()
                        Exit Sub
                    End If
                End If
            Else
                ErrProv.SetError(TboxRef, "No Referensi tidak boleh kosong")
                TboxRef.Focus()
                Exit Sub
            End If
            ' Type "001" goes straight to the remarks field, because CboDari is disabled for that
            ' type.
            If strkodetipe = "001" Then
                TboxKet.Focus()
            Else
                CboDari.Focus()
            End If
        End If
    End Sub

    Private Sub TboxRef_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TboxRef.MouseDown
        ' A right click opens the same "trno2" browser as F1, again only for type "001".
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If strkodetipe = "001" Then
                TboxRef.Text = FBrw("trno2", TboxRef.Text)
            End If
        End If
    End Sub

    Private Sub CboDari_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboDari.KeyUp
        Dim i As Integer
        Select Case e.KeyCode
            Case Keys.Enter
                TboxKet.Focus()
            Case Else
                ' The comparison uses the code in column 1 of the matching row, not the displayed
                ' text. Text that matches no row changes nothing.
                For i = 0 To CboDari.Rows.Count - 1
                    If CboDari.Text = CboDari.Rows(i).Cells(0).Value Then
                        If CboDari.Rows(i).Cells(1).Value <> OldstrDari Then
                            If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                                TBarM.Tools(1).SharedProps.Enabled = True
                            End If
                        End If
                        Exit For
                    End If
                Next
        End Select
    End Sub

    Private Sub TBoxKet_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxKet.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' For "001", focus skips the Dari radio buttons and goes to the first Ke button.
                If strkodetipe = "001" Then
                    RBtnKe1.Focus()
                Else
                    RBtnDari1.Focus()
                End If
            Case Else
                If TboxKet.Text <> OldstrKet Then
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub RBtnDari1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtnDari1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBOMSIDNDari.Focus()
            Case Else
                ' The button's fixed code "1" is compared with OldStrMSISDNDari on every non-Enter
                ' key, whether or not the button is checked.
                If "1" <> OldStrMSISDNDari Then
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub RBtnDari2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtnDari2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBOMSIDNDari.Focus()
            Case Else
                ' The same check as RBtnDari1, using the code "2".
                If "2" <> OldStrMSISDNDari Then
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub RBtnKe1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtnKe1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBOMSIDNKe.Focus()
            Case Else
                ' When the code differs from the loaded value, MSISDN_Isi("tld") runs before the
                ' save tool check.
                If "1" <> OldStrMSISDNKe Then
                    MSISDN_Isi("tld")
                    If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

End Class
