' Saves, edits or deletes a transaction stored as a header row in trhsinfa and detail rows in
' trdsinfa, and handles the keys and clicks on the number and date fields. PSaved runs period,
' closing, permission and field checks first. It then turns combo box texts into codes through the
' DtTipe, DtKe, DtBra, DtSup and DtCust tables and writes everything inside one MySQL transaction
' on a connection from NorneMex1.F_con. New headers are inserted whole. Edits update only the
' columns whose values differ from the Old* fields captured when the record was loaded, so those
' fields must match the loaded record. The key handlers load a record by number through FTampil1
' and enable toolbar tool 1 when a new or changed record may be saved.
Imports MySql.Data.MySqlClient
Partial Public Class FrmKeluar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passing "D" in strstat deletes the record; any other value saves it. Every exit path resets
    ''' the wait cursor. Validation failures return before any connection is opened.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Dim myConn As MySqlConnection
        Dim strToday, StrAsal, StrKe, StrTipe, strsinsb As String
        Dim intres, intline As Integer
        Dim IBool, bFound As Boolean
        Dim decprice As Decimal
        Dim NorneMexTra1 As New ObteNiaTra
        Dim myTrans As MySqlTransaction = Nothing

        Me.Cursor = Cursors.WaitCursor
        IBool = False
        ' The transaction date's period must report "O" from F_Period, otherwise nothing is
        ' checked or written.
        If NorneMexTra1.F_Period(DTPTgl.Value) <> "O" Then
            MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The closing check is skipped when intspecial is nonzero. F_edit returning 1 blocks the
        ' save unless BooPOSEdit is set, which the check then resets for one pass.
        If intspecial = 0 Then
            Dim bool As Integer
            bool = NorneMexTra1.F_edit(DTPTgl.Value)
            If BooPOSEdit = False And bool = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            BooPOSEdit = False
        End If

        ' The save is refused only when all three permission flags are zero. A user holding any
        ' one of them passes this check in every mode.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' strsinsb stays "1" when neither radio button is checked. If both were checked, the
        ' second test runs last and wins with "2".
        strsinsb = "1"
        If RBtnJnsSin1.Checked = True Then
            strsinsb = "1"
        End If
        If RBtnJnsSin2.Checked = True Then
            strsinsb = "2"
        End If

        ' Each failed check sets an error on its own control and raises IBool instead of exiting,
        ' so all empty fields are flagged in one pass. Reference type and reference number are
        ' required only for the first kind.
        If CboTipe.Text.Trim = "" Then
            ErrProv.SetError(CboTipe, "Tipe tidak boleh kosong")
            IBool = True
        End If

        If CboCons.Text.Trim = "" And RBtnJnsSin1.Checked = True Then
            ErrProv.SetError(CboCons, "Jenis Referensi tidak boleh kosong")
            IBool = True
        End If
        If CboKe.Text.Trim = "" Then
            ErrProv.SetError(CboKe, "Jenis Tujuan (Ke) tidak boleh kosong")
            IBool = True
        End If
        If CboKe1.Text.Trim = "" Then
            ErrProv.SetError(CboKe1, "Tujuan (Ke) tidak boleh kosong")
            IBool = True
        End If

        If TboxRef.Text.Trim = "" And RBtnJnsSin1.Checked = True Then
            ErrProv.SetError(TboxRef, "No. Referensi tidak boleh kosong")
            IBool = True
        End If

        ' When editing an existing record (boobaru False), the number must still equal OldStrNo,
        ' which holds the number of the loaded record.
        If boobaru = False And Not TBoxNo.Text.Trim = OldStrNo.Trim Then
            ErrProv.SetError(TBoxNo, "NO. Keluar tidak boleh diganti")
            IBool = True
        End If

        ' Deletes skip this check. Saves need DTKeluar to have rows and at least one grid row with
        ' a non-blank product in cell 5. bFound stays True only when no such row exists.
        If strstat <> "D" Then
            If DTKeluar.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data Produk yang dipesan")
                IBool = True
            Else
                bFound = True
                For intline = 0 To GridKeluar.Rows.Count - 1
                    If GridKeluar.Rows(intline).Cells(5).Value <> "" Then
                        bFound = False
                        Exit For
                    End If
                Next
                If bFound = True Then
                    MessageBox.Show("Tidak ada data Produk yang dipesan")
                    IBool = True
                End If
            End If
        End If
        If IBool = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        myConn = New MySqlConnection
        myCommand = New MySqlCommand(mySQL, myConn)
        'declaration of database connection
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        StrAsal = ""
        StrKe = ""
        StrTipe = ""
        ' The date is sent as an eight-digit year-month-day string. The same format is used later
        ' to compare against OldDTPTgl, so time of day never counts as a change.
        strToday = DTPTgl.Value.ToString("yyyyMMdd")
        Dim theta As Integer
        ' Column 0 of DtTipe holds the text shown in the combo box and column 1 holds the code to
        ' store. If no row matches, StrTipe stays "".
        For theta = 0 To DtTipe.Rows.Count - 1
            If CboTipe.Text = DtTipe.Rows(theta).Item(0) Then
                StrTipe = DtTipe.Rows(theta).Item(1)
                Exit For
            End If
        Next
        Dim beta As Integer
        ' StrKe is the one-based position of the matching DtKe row, not a value read from the row.
        ' A match on the third row (index 2) gives "3", and no match leaves "".
        For beta = 0 To DtKe.Rows.Count - 1
            If CboKe.Text = DtKe.Rows(beta).Item(0) Then
                StrKe = beta + 1
                Exit For
            End If
        Next
        ' The position picks the table that resolves CboKe1 into StrAsal. Position 3 is stored as
        ' type_to "4": the third DtKe row yields StrKe "4" and a code from DtCust. An unmatched
        ' name leaves StrAsal "".
        Select Case StrKe
            Case "1"
                Dim gamma As Integer
                For gamma = 0 To DtBra.Rows.Count - 1
                    If CboKe1.Text = DtBra.Rows(gamma).Item(0) Then
                        StrAsal = DtBra.Rows(gamma).Item(1)
                        Exit For
                    End If
                Next

            Case "2"
                Dim theta2 As Integer
                For theta2 = 0 To DtSup.Rows.Count - 1
                    If CboKe1.Text = DtSup.Rows(theta2).Item(0) Then
                        StrAsal = DtSup.Rows(theta2).Item(1)
                        Exit For
                    End If
                Next
            Case "3"
                StrKe = 4
                Dim theta3 As Integer
                For theta3 = 0 To DtCust.Rows.Count - 1
                    If CboKe1.Text = DtCust.Rows(theta3).Item(0) Then
                        StrAsal = DtCust.Rows(theta3).Item(1)
                        Exit For
                    End If
                Next

        End Select

        Try
            myConn.Open()
            ' Only a new record with a blank number draws one from F_Generate. A result of 0
            ' aborts before any transaction starts. Otherwise the typed number is parsed, and text
            ' that is not an integer throws into the Catch below.
            If boobaru = True And TBoxNo.Text.Trim = "" Then
                intres = NorneMexTra1.F_Generate(strgbra, strformcode)
                If intres = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    myConn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                intres = Integer.Parse(TBoxNo.Text)
            End If
            ' Every statement that follows is bound to this transaction, so the header and all
            ' details commit together at Jump or are all rolled back.
            myTrans = myConn.BeginTransaction()
            mySQL = ""
            ' Delete removes the header and the trdserfa rows with form_code 'WKB' for this branch
            ' and number. It then jumps straight to the commit, skipping the header and detail
            ' writes.
            If strstat = "D" Then
                'detail Delete Flag 
                mySQL = "DELETE FROM trhsinfa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Transaction = myTrans
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", intres.ToString)
                myCommand.ExecuteNonQuery()
                mySQL = "DELETE FROM trdserfa WHERE `branch`=@branch AND `trno`=@trno and form_code='WKB'"
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Transaction = myTrans
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", intres.ToString)
                myCommand.ExecuteNonQuery()
                GoTo Jump
            End If
            'Save Header
            mySQL = ""
            ' For a new header, the column list depends on the kind. Kind 1 stores ref_cons and
            ' ref_no, and kind 2 stores fr_msisdn and to_msisdn. If neither radio button is
            ' checked, mySQL stays "" and no header is inserted.
            If boobaru = True Then
                If RBtnJnsSin1.Checked = True Then
                    mySQL = "INSERT INTO trhsinfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`type`,`ref_cons`,`ref_no`,`type_to`,`cd_to`,`Remarks`,`jenis_sin`)"
                    mySQL = mySQL + " VALUES(@user,@grp,@branch,"
                    mySQL = mySQL & "@trno,@trdate,@type,@refcons,"
                    mySQL = mySQL & "@refno,@typeto,@cdto,@remarks,@jenissin)"
                End If
                If RBtnJnsSin2.Checked = True Then
                    mySQL = "INSERT INTO trhsinfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`type`,`type_to`,`cd_to`,`Remarks`,`jenis_sin`,`fr_msisdn`,`to_msisdn`)"
                    mySQL = mySQL + " VALUES(@user,@grp,@branch,"
                    mySQL = mySQL & "@trno,@trdate,@type,@typeto,"
                    mySQL = mySQL & "@cdto,@remarks,@jenissin,@frmsisdn,@tomsisdn)"
                End If
            Else
                ' For an edit, the SET list grows one column per field that differs from its Old*
                ' value. Each step checks whether the list is still empty to decide on the leading
                ' comma. For example, if only type and remarks changed, the list becomes
                ' "`type`=@type,`remarks`=@remarks".
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                    If mySQL.Trim = "" Then
                        mySQL = "`trdate`=@trdate"
                    Else
                        mySQL = mySQL & ",`trdate`=@trdate"
                    End If
                End If

                If StrTipe <> OldStrTipe Then
                    If mySQL.Trim = "" Then
                        mySQL = "`type`=@type"
                    Else
                        mySQL = mySQL & ",`type`=@type"
                    End If
                End If
                ' The reference fields are compared only for kind 1, so changes to them under kind
                ' 2 are not written.
                If CboCons.Text <> OldStrCons And RBtnJnsSin1.Checked = True Then
                    If mySQL.Trim = "" Then
                        mySQL = "`ref_cons`=@refcons"
                    Else
                        mySQL = mySQL & ",`ref_cons`=@refcons"
                    End If
                End If
                If TboxRef.Text <> OldStrRefno And RBtnJnsSin1.Checked = True Then
                    If mySQL.Trim = "" Then
                        mySQL = "`ref_no`=@refno"
                    Else
                        mySQL = mySQL & ",`ref_no`=@refno"
                    End If
                End If
                If StrKe <> OldStrke Then
                    If mySQL.Trim = "" Then
                        mySQL = "`type_to`=@typeto"
                    Else
                        mySQL = mySQL + ",`type_to`=@typeto"
                    End If
                End If
                If StrAsal <> OldStrkenm Then
                    If mySQL.Trim = "" Then
                        mySQL = "`cd_to`=@cdto"
                    Else
                        mySQL = mySQL + ",`cd_to`=@cdto"
                    End If
                End If
                If TBoxKet.Text <> OldStrKet Then
                    If mySQL.Trim = "" Then
                        mySQL = "`remarks`=@remarks"
                    Else
                        mySQL = mySQL + ",`remarks`=@remarks"
                    End If
                End If
                If strsinsb <> OldStrTipeSin Then
                    If mySQL.Trim = "" Then
                        mySQL = "`jenis_sin`=@jenissin"
                    Else
                        mySQL = mySQL + ",`jenis_sin`=@jenissin"
                    End If
                End If

                ' The msisdn columns are compared only for kind 2.
                If RBtnJnsSin2.Checked = True Then
                    If CboDrM.Text <> OldStrfrmsisdn Then
                        If mySQL.Trim = "" Then
                            mySQL = "`fr_msisdn`=@frmsisdn"
                        Else
                            mySQL = mySQL + ",`fr_msisdn`=@frmsisdn"
                        End If
                    End If
                    If CboKeM.Text <> OldStrtomsisdn Then
                        If mySQL.Trim = "" Then
                            mySQL = "`to_msisdn`=@tomsisdn"
                        Else
                            mySQL = mySQL + ",`to_msisdn`=@tomsisdn"
                        End If
                    End If
                End If

                ' The audit columns are added only when at least one field changed. With no
                ' change, mySQL stays "", no header statement runs, and the detail rows are still
                ' processed.
                If Not mySQL.Trim = "" Then
                    mySQL = "`user_update`=@user,`grpu`=@grp," & mySQL
                    mySQL = "UPDATE `trhsinfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                End If
            End If


            ' Every parameter is supplied whatever the statement, so one block serves both the
            ' insert variants and the partial update.
            If mySQL <> "" Then
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Transaction = myTrans
                myCommand.Parameters.AddWithValue("@user", strusr)
                myCommand.Parameters.AddWithValue("@grp", strgrp)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", intres.ToString)
                myCommand.Parameters.AddWithValue("@trdate", strToday)
                myCommand.Parameters.AddWithValue("@type", StrTipe)
                myCommand.Parameters.AddWithValue("@refcons", CboCons.Text)
                myCommand.Parameters.AddWithValue("@refno", TboxRef.Text)
                myCommand.Parameters.AddWithValue("@typeto", StrKe)
                myCommand.Parameters.AddWithValue("@cdto", StrAsal)
                myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
                myCommand.Parameters.AddWithValue("@jenissin", strsinsb)
                myCommand.Parameters.AddWithValue("@frmsisdn", CboDrM.Text)
                myCommand.Parameters.AddWithValue("@tomsisdn", CboKeM.Text)
                myCommand.ExecuteNonQuery()
            End If

            '================================================
            '==       save or Update data detail           ==
            '================================================
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In GridKeluar.Rows
                ' Each grid row is read by cell index. Cell 5 is the product, 4 the quantity, 8
                ' picks insert or update, 9 allows the update, 10 the line, 17 line_ref and 23 the
                ' price. Cells 2 and 3 are read only for kind 1, and cells 19 and 20 only for kind
                ' 2.
                Dim NSD, SerD, cntr, lnSD, strloc, strprod As String
                Dim qlyD As Decimal
                Dim LnSR, LnR, nocB As Short
                Dim cleserial As String
                Dim JKlBox As Short
                cntr = ""
                NSD = ""
                SerD = ""
                strloc = ""
                strprod = row.Cells(5).Text
                lnSD = row.Cells(1).Text
                qlyD = CDec(row.Cells(4).Value)
                cleserial = row.Cells(6).Value
                LnSR = row.Cells(8).Value
                JKlBox = row.Cells(9).Value
                LnR = row.Cells(10).Value
                nocB = row.Cells(17).Value
                decprice = CDec(row.Cells(23).Value)
                If RBtnJnsSin1.Checked = True Then
                    cntr = row.Cells(2).Text
                    strloc = row.Cells(3).Text
                End If

                If RBtnJnsSin2.Checked = True Then
                    NSD = row.Cells(19).Text
                    SerD = row.Cells(20).Text
                End If


                ' A row is written when it has a product and a positive quantity, or, for kind 1,
                ' when it has a location even without a product. Other rows are skipped without
                ' error.
                If (strprod.Trim <> "" And qlyD > 0) Or (strloc.Trim <> "" And RBtnJnsSin1.Checked = True) Then
                    mySQL = ""
                    '================================================
                    If LnSR = 1 Then 'detail PPZ Yang baru
                        If RBtnJnsSin1.Checked = True Then
                            mySQL = "INSERT INTO `trdsinfa`(`user_edit`,`grpe`,`branch`,`trno`,`product`,`colli`,`location`,`qty`,`line_ref`,`price`)"
                            mySQL = mySQL + " VALUES(@user,@grp,@branch,@trno,"
                            mySQL = mySQL & "@product,@colli,@location,@qty,@lineref,@price)"
                        End If
                        If RBtnJnsSin2.Checked = True Then
                            mySQL = "INSERT INTO `trdsinfa`(`user_edit`,`grpe`,`branch`,`trno`,`product`,`hour_topup`,`Refno`,`qty`,`line_ref`,`price`)"
                            mySQL = mySQL + " VALUES(@user,@grp,@branch,@trno,"
                            mySQL = mySQL & "@product,@hourtopup,@refno,@qty,@lineref,@price)"
                        End If
                    Else
                        If JKlBox = 1 Then
                            If RBtnJnsSin1.Checked = True Then
                                mySQL = "`user_update`=@user,`grpu`=@grp,`product`=@product,`qty`=@qty,`colli`=@colli,`location`=@location,`price`=@price"
                                mySQL = "UPDATE `trdsinfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line AND `line_ref`=@lineref"
                            End If
                            If RBtnJnsSin2.Checked = True Then
                                mySQL = "`user_update`=@user,`grpu`=@grp,`product`=@product,`qty`=@qty,`hour_topup`=@hourtopup,`Refno`=@refno,`price`=@price"
                                mySQL = "UPDATE `trdsinfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line AND `line_ref`=@lineref"
                            End If
                        End If
                    End If
                    ' A failure on any detail row throws into the Catch, which rolls back the
                    ' header written above as well.
                    If mySQL <> "" Then
                        myCommand = New MySqlCommand(mySQL, myConn)
                        myCommand.Transaction = myTrans
                        myCommand.Parameters.AddWithValue("@user", strusr)
                        myCommand.Parameters.AddWithValue("@grp", strgrp)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@trno", intres)
                        myCommand.Parameters.AddWithValue("@product", strprod)
                        myCommand.Parameters.AddWithValue("@colli", cntr)
                        myCommand.Parameters.AddWithValue("@location", strloc)
                        myCommand.Parameters.AddWithValue("@hourtopup", NSD)
                        myCommand.Parameters.AddWithValue("@refno", SerD)
                        myCommand.Parameters.AddWithValue("@qty", qlyD)
                        myCommand.Parameters.AddWithValue("@line", LnR)
                        myCommand.Parameters.AddWithValue("@lineref", nocB)
                        myCommand.Parameters.AddWithValue("@price", decprice)
                        myCommand.ExecuteNonQuery()
                    End If
                End If
            Next
' Both the delete path and the save path reach this label, so one commit covers either case.
Jump:
            myTrans.Commit()
            Dim SubjCode As String = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & intres & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & intres & " telah disimpan ")
            End If
        Catch ex As Exception
            ' PRollback receives the transaction, which is still Nothing if the failure came
            ' before BeginTransaction, for example from parsing the number.
            PRollback(myTrans)
            MessageBox.Show("Error code: " & ex.Message)
        End Try

        ' These steps run after success and after failure alike. The form always leaves new-record
        ' mode and is cleared by PClear, so a failed save has to be re-entered.
        myConn.Close()
        Me.Cursor = Cursors.Default
        boobaru = False
        Call PClear()
    End Sub

    ''' <summary>
    ''' F1 replaces the number with the result of FBrw("trno", current text). Enter with a number
    ''' loads it through FTampil1. If that fails, the field is flagged, the form is cleared and
    ''' focus returns here. Enter on a blank number in new mode with create permission enables tool
    ''' 1. In every case except a failed load, focus moves on to the date.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If

        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                If FTampil1(Me.TBoxNo.Text) = False Then
                    ErrProv.SetError(TBoxNo, "No. Masuk tidak ketemu")
                    PClear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            ElseIf intCreate = 1 And boobaru = True Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
            DTPTgl.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A right click opens the same FBrw lookup as F1.
    ''' </summary>
    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub
    ''' <summary>
    ''' Keys other than Enter enable tool 1 only when the date differs from OldDTPTgl. Because And
    ''' binds tighter than Or, the condition reads as either (create permission and a new record) or
    ''' (edit permission and an existing record whose OldStrdst is not "006").
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode         'this select statement sorts out which key has been pressed by its keycode
            Case Keys.Enter        'VB.Net will interpret the enter key as a carriage return (character 13)
                CboTipe.Focus()
            Case Else
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
End Class
