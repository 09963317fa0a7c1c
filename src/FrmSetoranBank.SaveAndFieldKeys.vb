' Saves, updates or deletes a bank deposit record held in a header table and a detail table, and
' drives the keyboard and mouse flow of the entry fields. PSaved checks period status, the closing
' lock, permissions and required fields, turns the sales and bank display names into codes, then
' writes the header and, except on delete, batches the grid rows into one detail command. The
' field handlers move focus on Enter or Tab and enable toolbar tool 1 (Save) when a value differs
' from the Old* snapshot, subject to the create or edit flags. All of them share boobaru, the Old*
' fields and the permission integers with the rest of the class.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmSetoranBank
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A strstat of "D" deletes the header. Any other value inserts when boobaru is True and
    ''' otherwise updates only the changed columns. Exits before the Try return without touching the
    ''' database or calling Pclear. After the Try, the connection is closed and Pclear runs whether
    ''' or not the writes succeeded.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        ''-----------SIMPAN-------------------
        Dim intnext, intR, [iS], iT As Integer
        Dim strsales, strbank As String
        Dim strPO, strTr, strwhere As String
        Dim strtgl, strtgl1 As String
        Dim strHrg, strPPN, strline, strcust As String
        Dim intB, intQty As Short
        Dim intHrg As Decimal
        Dim strcnno As String
        Dim intLine As Integer
        Dim intshipqty As Short
        Dim intRow As Integer
        Dim GR As UltraGridRow
        ' Collects the per-row parameters. Their names carry the qualifying-row index intRow, so
        ' one command can hold many rows.
        Dim detailParams As New List(Of MySqlParameter)
        Dim boo As Boolean = False

        Cursor = Cursors.WaitCursor

        Dim Ftrans As New ObteNiaTra


        ' F_Period must return "O" for the transaction date; any other answer stops the save.
        If Ftrans.F_Period(DTPTgl.Value) <> "O" Then
            MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Exit Sub
        End If


        'cek kunci data 
        If BooPOSEdit = False Or intspecial = 0 Then
            ' The closing check runs unless BooPOSEdit is True and intspecial is nonzero. A closed
            ' date (F_edit returns 1) blocks the save only when BooPOSEdit is False. When
            ' BooPOSEdit was True, the override is used up, because it is reset to False after
            ' this one pass.
            intR = Ftrans.F_edit(DTPTgl.Value)
            If BooPOSEdit = False And intR = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Exit Sub
            End If
            BooPOSEdit = False
        End If

        ''cek login
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            ' The save is blocked only when all three permission flags are zero; any one of
            ' create, edit or delete lets it continue.
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Exit Sub
        End If


        'cek error

        If CboSales.Text.Trim = "" And strstat <> "D" Then
            ' Each required-field check sets its own ErrProv marker and the boo flag instead of
            ' exiting, so the user sees every missing field at once. Delete (strstat "D") skips
            ' them all.
            ErrProv.SetError(CboSales, "Nama Penyetor tidak boleh kosong")
            boo = True
        End If

        If CBoBank.Text.Trim = "" And strstat <> "D" Then
            ErrProv.SetError(CBoBank, "Nama Bank tidak boleh kosong")
            boo = True
        End If

        If TBoxNoRek.Text = "" And strstat <> "D" Then
            ErrProv.SetError(TBoxNoRek, "No Rekening tidak boleh kosong")
            boo = True
        End If

        If CEdtSetor.Value = 0 And strstat <> "D" Then
            ErrProv.SetError(CEdtSetor, "Jumlah setoran tidak boleh nol(0) ")
            boo = True
        End If

        ' On edit, the number box must still hold the number that was loaded (OldStrNo), because
        ' intnext is parsed from it and used as the update key. The marker is shown on DTPTgl.
        If Not boobaru And TBoxNo.Text.Trim <> OldStrNo.Trim Then 'Jika Edit No tidak berubah
            ErrProv.SetError(DTPTgl, "NO. Setor tidak boleh diganti")
            boo = True
        End If

        If boo Then
            Exit Sub
        End If

        ''---end cek error--''
        myCommand = New MySqlCommand(mySQL, mycn)
        ' Opens nothing yet; it only obtains the connection object from F_con with the server,
        ' user, password and main database names. It is opened inside the Try.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""

        ' Both dates go to the database as eight-digit yyyyMMdd strings, so any time of day is
        ' dropped.
        strtgl = DTPTgl.Value.ToString("yyyyMMdd")
        strtgl1 = DtpStr.Value.ToString("yyyyMMdd")
        strsales = ""
        strbank = "0"
        ' Combo text is matched against column 0 (display text) of DtSales and DtBank, and column
        ' 1 is taken as the stored code. Without a match, the sales code stays "" and the bank
        ' code stays "0".
        For [iS] = 0 To DtSales.Rows.Count - 1
            If CboSales.Text.Trim = DtSales.Rows([iS])(0).ToString.Trim Then
                strsales = DtSales.Rows([iS])(1)
                Exit For
            End If
        Next
        For iT = 0 To DtBank.Rows.Count - 1
            If CBoBank.Text.Trim = DtBank.Rows(iT)(0).ToString.Trim Then
                strbank = DtBank.Rows(iT)(1)
                Exit For
            End If
        Next

        Try
            mycn.Open()
            ' A new record gets the next running number from F_Generate for the branch and form
            ' code, where 0 means none is configured. An existing record keeps the number typed in
            ' TBoxNo; non-numeric text there makes Integer.Parse throw into the Catch.
            If boobaru = True Then 'bila bukunya baru
                'cari nomer transfer in=
                intnext = Ftrans.F_Generate(strgbra, strformcode) 'cari nomer berikutnya
                If intnext = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    mycn.Close()
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                intnext = Integer.Parse(TBoxNo.Text)
            End If

            ' mulai delete kalau delet
            mySQL = ""

            If strstat = "D" Then 'kalo didelete
                ' Delete removes only the header row of trhsbkfa for this branch and number; no
                ' statement in this method touches trdsbkfa on delete.
                mySQL = "DELETE FROM trhsbkfa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", intnext)
                myCommand.ExecuteNonQuery()
            Else
                '*******************mulai edit atau baru
                mySQL = ""
                If boobaru = True Then
                    mySQL = "INSERT INTO trhsbkfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`penyetor`,`tgl_setor`,`cd_bank`,`no_rek`,`setoran`,`Remarks` )"
                    mySQL = mySQL & " VALUES(@user,@grp,@branch,@trno,@trdate,@sales,@tglsetor,@bank,@norek,@setoran,@remarks)"
                Else
                    ' The update lists only columns whose value differs from the Old* snapshot,
                    ' adding a leading comma once mySQL is non-empty. Example: if only remarks and
                    ' the amount changed, the result is UPDATE `trhsbkfa` SET
                    ' `user_update`=@user,`grpu`=@grp,`remarks`=@remarks,`setoran`=@setoran WHERE
                    ' `branch`=@branch AND `trno`=@trno.
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If
                    End If

                    If strsales <> OldstrSales Then
                        If mySQL.Trim = "" Then
                            mySQL = "`penyetor`=@sales"
                        Else
                            mySQL = mySQL & ",`penyetor`=@sales"
                        End If
                    End If

                    If strbank <> OldstrBank Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_bank`=@bank"
                        Else
                            mySQL = mySQL & ",`cd_bank`=@bank"
                        End If
                    End If

                    If DtpStr.Value.ToString("yyyyMMdd") <> OldDTPTglStr.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`tgl_setor`=@tglsetor"
                        Else
                            mySQL = mySQL & ",`tgl_setor`=@tglsetor"
                        End If
                    End If

                    If TBoxNoRek.Text <> OldstrNoRek Then
                        If mySQL.Trim = "" Then
                            mySQL = "`no_rek`=@norek"
                        Else
                            mySQL = mySQL & ",`no_rek`=@norek"
                        End If
                    End If


                    If TBoxRem.Text <> OldstrRem Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If

                    If CEdtSetor.Value <> OldDecSetor Then
                        If mySQL.Trim = "" Then
                            mySQL = "`setoran`=@setoran"
                        Else
                            mySQL = mySQL & ",`setoran`=@setoran"
                        End If
                    End If

                    ' When nothing changed, mySQL stays empty and no header statement runs, but
                    ' the detail rows below are still written.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@user,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhsbkfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If
                ' All eleven parameters are added whichever statement was built; the UPDATE
                ' references only those for its changed columns.
                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", intnext)
                    myCommand.Parameters.AddWithValue("@trdate", strtgl)
                    myCommand.Parameters.AddWithValue("@sales", strsales)
                    myCommand.Parameters.AddWithValue("@tglsetor", strtgl1)
                    myCommand.Parameters.AddWithValue("@bank", strbank)
                    myCommand.Parameters.AddWithValue("@norek", TBoxNoRek.Text)
                    myCommand.Parameters.AddWithValue("@setoran", CEdtSetor.Value)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxRem.Text)
                    myCommand.ExecuteNonQuery()
                End If
                '**************detail

                strPO = ""
                strTr = ""
                ' Each grid row is read by fixed cell index. The date in cell 1 becomes yyyyMMdd,
                ' or stays empty when the cell is null or the conversion throws.
                For Each GR In GrdSetor.Rows
                    strtgl = ""
                    Try
                        If Not IsDBNull(GR.Cells(1).Value) Then
                            Dim tgl As Date = GR.Cells(1).Value
                            strtgl = tgl.ToString("yyyyMMdd")
                        End If
                    Catch ex As Exception

                    End Try
                    intHrg = GR.Cells(3).Value
                    intB = GR.Cells(4).Value
                    intshipqty = GR.Cells(5).Value
                    intQty = GR.Cells(6).Value
                    strline = GR.Cells(16).Value
                    intLine = GR.Cells(17).Value
                    strcnno = GR.Cells(10).Value
                    strcust = GR.Cells(9).Value
                    strHrg = GR.Cells(14).Value
                    strPPN = GR.Cells(15).Value
                    ' Because And binds tighter than Or, a row qualifies when (amount > 0 and cell
                    ' 4 = 1) or cell 5 = 1. Cell 4 = 1 takes the insert branch even if cell 5 is
                    ' also 1. Otherwise, cell 5 = 1 updates the detail line whose number is in
                    ' cell 6.
                    If intHrg > 0 And intB = 1 Or intshipqty = 1 Then
                        mySQL = ""
                        ' intRow counts qualifying rows only and starts at 0, so the suffixes stay
                        ' unique within the batch. Example: a first qualifying row that inserts
                        ' gives @trdate0, @setoran0, @invcons0 and so on; a second that updates
                        ' gives @trdate1, @setoran1 and @line1.
                        detailParams.Add(New MySqlParameter("@trdate" & intRow, strtgl))
                        detailParams.Add(New MySqlParameter("@setoran" & intRow, intHrg))
                        If intB = 1 Then
                            If strTr = "" Then
                                ' Insert tuples accumulate into one multi-row VALUES list. @user,
                                ' @grp, @branch and @trno are shared by every tuple.
                                strTr = " VALUES (@user,@grp,@branch,@trno,@trdate" & intRow & ",@setoran" & intRow & ",@invcons" & intRow & ",@invno" & intRow & ",@type" & intRow & ",@cust" & intRow & ",@noterima" & intRow & ",@noref" & intRow & ") "
                            Else
                                strTr = strTr & ",(@user,@grp,@branch,@trno,@trdate" & intRow & ",@setoran" & intRow & ",@invcons" & intRow & ",@invno" & intRow & ",@type" & intRow & ",@cust" & intRow & ",@noterima" & intRow & ",@noref" & intRow & ") "
                            End If
                            detailParams.Add(New MySqlParameter("@invcons" & intRow, strline))
                            detailParams.Add(New MySqlParameter("@invno" & intRow, intLine))
                            detailParams.Add(New MySqlParameter("@type" & intRow, strcnno))
                            detailParams.Add(New MySqlParameter("@cust" & intRow, strcust))
                            detailParams.Add(New MySqlParameter("@noterima" & intRow, strHrg))
                            detailParams.Add(New MySqlParameter("@noref" & intRow, strPPN))
                        ElseIf intshipqty = 1 Then
                            mySQL = "`user_update`=@user,`grpu`=@grp,`trdate`=@trdate" & intRow & ",`setoran`=@setoran" & intRow
                            ' Each update is a complete statement ending in "; ", appended to
                            ' strPO.
                            mySQL = "UPDATE `trdsbkfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line" & intRow & "; "
                            detailParams.Add(New MySqlParameter("@line" & intRow, intQty))
                            strPO = strPO & mySQL
                        End If
                        intRow = intRow + 1
                    End If
                Next


                If strTr <> "" Then
                    ' The INSERT comes first and the UPDATE statements follow. All are sent as one
                    ' multi-statement command carrying both the shared and the per-row parameters.
                    strTr = "INSERT INTO `trdsbkfa`(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`setoran`,`inv_cons`,`inv_no`,`type_cust`,`cd_cust`,`no_terima`,`noref`) " & strTr & ";"
                End If
                If strTr <> "" Or strPO <> "" Then
                    If strPO <> "" Then
                        strTr = strTr & strPO
                    End If

                    myCommand = New MySqlCommand(strTr, mycn)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", intnext)
                    myCommand.Parameters.AddRange(detailParams.ToArray())
                    myCommand.ExecuteNonQuery()
                End If

            End If


            'mulai buka udah delete
            strwhere = ""
            If strstat = "D" Then 'kalo didelete
                ' Both messages show the consignment prefix and the number used, so a new record
                ' reports the number F_Generate assigned.
                MessageBox.Show(TBoxCons.Text.Trim & "." & intnext & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & intnext & " telah disimpan ")
            End If

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Runs after success or after a caught error, and Pclear is called either way.
        mycn.Close()
        Cursor = Cursors.Default
        Pclear()
    End Sub

    ''' <summary>
    ''' F1 replaces the number with the one FBrw returns for the trno browse. Enter with a number
    ''' loads it through FTampil0; if that fails, the box is flagged, Pclear is called and focus
    ''' stays on the box. Enter with an empty box enables Save when a new record may be created.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        ''--------------------------------------------------
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If

        If e.KeyCode = Keys.Enter Then
            'diperiksa kalau ada minta record nya
            If TBoxNo.Text.Trim <> "" Then
                If FTampil0(TBoxNo.Text) = False Then
                    ErrProv.SetError(TBoxNo, "No. Setor tidak ketemu")
                    Pclear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            Else
                If intCreate = 1 And boobaru Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            DTPTgl.Focus()
        End If

    End Sub

    ''' <summary>
    ''' A right click opens the same trno browse as F1.
    ''' </summary>
    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        ''---------------------------------------------a
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to DTPTgl1. Any other key compares the date as yyyyMMdd with OldDTPTgl. A new
    ''' record enables Save with create permission; an existing one needs edit permission and
    ''' OldStrdst not "006". Save is only ever enabled here, never disabled when the value goes
    ''' back.
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        ''-----------------------------------------------------
        Select Case e.KeyCode
            Case Keys.Enter
                DTPTgl1.Focus()
            Case Else
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then 'ganti
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else 'cek login
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True 'Save
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Tab moves to CboSales. Other keys apply the same Save rule as the date field, comparing
    ''' against OldstrRem.
    ''' </summary>
    Private Sub TBoxRem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRem.KeyUp
        '''-----------------------------------------------
        Select Case e.KeyCode
            Case Keys.Tab
                CboSales.Focus()
            Case Else
                If TBoxRem.Text <> OldstrRem Then 'ganti
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else 'cek login
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True 'Save
                        End If
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Looks up the typed text in column 0 of the combo rows and compares that row's column 1 code
    ''' with OldstrSales. By operator precedence, Save is enabled for (create and new) or (edit,
    ''' existing and OldStrdst not "006"). Text with no matching row changes nothing.
    ''' </summary>
    Private Sub CboSales_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboSales.KeyUp
        ''-------------------------------------------------------------------
        Dim i As Integer
        Select Case e.KeyCode
            Case Keys.Enter
                DtpStr.Focus()
            Case Else
                If CboSales.Rows.Count > 0 Then
                    For i = 0 To CboSales.Rows.Count - 1
                        If CboSales.Text = CboSales.Rows(i).Cells(0).Value Then
                            If OldstrSales <> CboSales.Rows(i).Cells(1).Value Then
                                If intCreate = 1 And boobaru Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                                    TBarM.Tools(1).SharedProps.Enabled = True  'saved
                                End If
                            End If
                            Exit For
                        End If
                    Next
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Applies the same check as CboSales_KeyUp when a row is picked, then moves focus to
    ''' TBoxNoRek.
    ''' </summary>
    Private Sub CboSales_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboSales.RowSelected
        ''-------------------------------------------------------------------
        Dim i As Integer
        If CboSales.Rows.Count > 0 Then
            For i = 0 To CboSales.Rows.Count - 1
                If CboSales.Text = CboSales.Rows(i).Cells(0).Value Then
                    If OldstrSales <> CboSales.Rows(i).Cells(1).Value Then
                        If intCreate = 1 And boobaru Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True  'saved
                        End If
                    End If
                    Exit For
                End If
            Next
        End If
        TBoxNoRek.Focus()
    End Sub
    ''' <summary>
    ''' Works like the sales handler, but a changed bank also copies the row's column 2 text into
    ''' TBoxNoRek. That copy happens only when Save would be enabled.
    ''' </summary>
    Private Sub CboBank_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoBank.KeyUp
        ''-------------------------------------------------------------------
        Dim i As Integer
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNoRek.Focus()
            Case Else
                If CBoBank.Rows.Count > 0 Then
                    For i = 0 To CBoBank.Rows.Count - 1
                        If CBoBank.Text = CBoBank.Rows(i).Cells(0).Value Then
                            If OldstrBank <> CBoBank.Rows(i).Cells(1).Value Then
                                If intCreate = 1 And boobaru Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                                    TBoxNoRek.Text = CBoBank.Rows(i).Cells(2).Text
                                    TBarM.Tools(1).SharedProps.Enabled = True  'saved
                                End If
                            End If
                            Exit For
                        End If
                    Next
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Applies the same check and account-number copy as CboBank_KeyUp when a row is picked, then
    ''' moves focus to TBoxNoRek.
    ''' </summary>
    Private Sub CboBank_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CBoBank.RowSelected
        ''-------------------------------------------------------------------
        Dim i As Integer
        If CBoBank.Rows.Count > 0 Then
            For i = 0 To CBoBank.Rows.Count - 1
                If CBoBank.Text = CBoBank.Rows(i).Cells(0).Value Then
                    If OldstrBank <> CBoBank.Rows(i).Cells(1).Value Then
                        If intCreate = 1 And boobaru Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                            TBoxNoRek.Text = CBoBank.Rows(i).Cells(2).Text
                            TBarM.Tools(1).SharedProps.Enabled = True  'saved
                        End If
                    End If
                    Exit For
                End If
            Next
        End If
        TBoxNoRek.Focus()
    End Sub
    ''' <summary>
    ''' Enter or Tab moves to CBoBank. Other keys compare the deposit date with OldDTPTglStr under
    ''' the same Save rule as DTPTgl.
    ''' </summary>
    Private Sub DtpStr_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpStr.KeyUp
        ''-----------------------------------------------------
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Tab
                CBoBank.Focus()
            Case Else
                If DtpStr.Value.ToString("yyyyMMdd") <> OldDTPTglStr.ToString("yyyyMMdd") Then 'ganti
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else 'cek login
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True 'Save
                        End If
                    End If
                End If
        End Select
    End Sub
End Class
