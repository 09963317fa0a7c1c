' Validates the receipt form and then writes it to MySQL in one transaction, or deletes it when
' the status passed in is "D". PSaved first runs the period and closing checks from ObteNiaTra and
' the create/edit/delete rights, then the field checks. It resolves display texts into codes
' through the DtDari, DtKe, DtBra, DtSup, DtLoc and DtCust tables, and for new receipts of type
' "001" fills a cost price and stock into grid cells 21 and 22. Inside the transaction it writes
' the trhsrnfa header, then detail rows and master_product_modal updates built from the UltraGrid
' rows. Form-level state drives it throughout: boobaru separates new from edited receipts, and the
' Old* fields hold the values that edits are compared against.
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient

Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any strstat other than "D" saves, creating or updating depending on boobaru. The wait cursor
    ''' set next is reset to the default on the later exit paths before returning.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        ' booStat collects every validation failure, so each empty field gets its ErrProv mark
        ' before the single exit further down.
        Dim booStat As Boolean = False
        ' The same oTra instance serves the period check, the closing check and the running number
        ' generation.
        Dim oTra As New ObteNiaTra

        '------------Jika teransaksinya untuk edit
        If oTra.F_Period(DTPTgl.Value) <> "O" Then
            ' The period check runs before everything else, and any F_Period result other than "O"
            ' stops the method here.
            MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Exit Sub
        End If
        ' The closed-month check is skipped when intspecial is non-zero; a set BooPOSEdit lets one
        ' save pass and is reset.
        If intspecial = 0 Then
            Dim intEditBln As Integer
            ' A result of 1 from F_edit blocks the save unless BooPOSEdit was already set before
            ' this call.
            intEditBln = oTra.F_edit(DTPTgl.Value)
            If Not BooPOSEdit And intEditBln = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Exit Sub
            End If
            BooPOSEdit = False
        End If

        ' The save stops only when all three rights are zero, so holding any one of them lets
        ' creating, editing and deleting all pass this point.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each blank-field check marks its control and carries on rather than exiting, so the user
        ' sees every problem at once.
        If CboTipe.Text.Trim = "" Then
            ErrProv.SetError(CboTipe, "Tipe tidak boleh kosong")
            booStat = True
        End If
        If CboCons.Text.Trim = "" Then
            ErrProv.SetError(CboCons, "Jenis Referensi tidak boleh kosong")
            booStat = True
        End If

        ' The reference number may stay blank when the second jenis radio is checked or when
        ' StrTipe is "003".
        If TboxRef.Text.Trim = "" And RBtnJnsSrn2.Checked = False And StrTipe <> "003" Then
            ErrProv.SetError(TboxRef, "No. Referensi tidak boleh kosong")
            booStat = True
        End If
        If CboDari.Text.Trim = "" Then
            ErrProv.SetError(CboDari1, "Dari Group (Dari) tidak boleh kosong")
            booStat = True
        End If

        If CboDari1.Text.Trim = "" Then
            ErrProv.SetError(CboDari1, "Nama " & CboDari.Text & "  tidak boleh kosong")
            booStat = True
        End If
        If CboKe.Text.Trim = "" Then
            ErrProv.SetError(CboKe, "Lokasi (Ke) tidak boleh kosong")
            booStat = True
        End If

        Dim StrJnsSrn As String
        Dim StrLoc As String
        ' StrLoc takes the number of the checked RBtnKe radio and stays empty if none is checked;
        ' it is bound later as @jnssev.
        StrLoc = ""
        If RBtnKe1.Checked Then
            StrLoc = "1"
        End If
        If RBtnKe2.Checked Then
            StrLoc = "2"
        End If
        If RBtnKe3.Checked Then
            StrLoc = "3"
        End If

        ' StrJnsSrn defaults to "1" when neither jenis radio is checked. Note that the insert
        ' further down still needs one of the two radios checked to produce any SQL.
        StrJnsSrn = "1"
        If RBtnJnsSrn1.Checked Then
            StrJnsSrn = "1"
        End If
        If RBtnJnsSrn2.Checked Then
            StrJnsSrn = "2"
        End If
        ' When editing, the number must match OldStrNo, because it becomes @trno and identifies
        ' the header and detail rows in every WHERE clause.
        If Not boobaru And TBoxNo.Text.Trim <> OldStrNo.Trim Then
            ErrProv.SetError(TBoxNo, "NO. Masuk tidak boleh diganti")
            booStat = True
        End If

        ' Only new receipts of type "001" must carry an SJ number.
        If boobaru And TBoxSJ.Text.Trim = "" And StrTipe = "001" Then
            ErrProv.SetError(TBoxSJ, "NO. SJ harus di input")
            booStat = True
        End If
        ' Deletes skip the product checks, since no detail rows are written for them.
        If strstat <> "D" Then
            If DTMasuk.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data Produk yang dipesan")
                booStat = True
            Else
                Dim booisi As Boolean = True
                Dim boolsert As Boolean = False
                ' booisi stays True only when every grid row has an empty product code in cell 8.
                ' For example, rows holding "", "" and "P1" set it to False and the save goes on.
                For i As Integer = 0 To Me.GridMasuk.Rows.Count - 1
                    If Me.GridMasuk.Rows(i).Cells(8).Value <> "" Then
                        booisi = False
                    End If
                Next
                If booisi Then
                    MessageBox.Show("Tidak ada data Produk yang dipesan")
                    booStat = True
                End If
                If boolsert Then
                    MessageBox.Show("Ada produk yang tidak diinput No Serinya")
                    booStat = True
                End If

            End If
        End If

        ' Every failing check has already set its message by this point, so one exit covers all of
        ' them.
        If booStat Then
            Exit Sub
        End If

        ' The connection that is opened later is the one returned by F_con from the stored server,
        ' user, password and database names.
        Dim con As New MySqlConnection
        myCommand = New MySqlCommand(mySQL, con)
        ''-------------INSERT DATA
        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        '-----------------------------------------------------------------------
        Dim intNewNo As Integer
        Dim sqlRecord As String
        mySQL = ""
        Dim Strke As String
        Dim StrDari As String
        Dim StrDari1 As String
        Dim strSql As String
        Dim SqlTRA As String
        Strke = ""
        StrDari = ""
        StrDari1 = ""
        ' sqlRecord is the receipt date as zero-padded yyyyMMdd text and is bound to @trdate in
        ' the header insert or update.
        sqlRecord = DTPTgl.Value.ToString("yyyyMMdd")
        ' StrDari is the 1-based position of the chosen text in DtDari, not a value read from the
        ' table, so a match on the first row gives "1". If nothing matches, it stays empty and the
        ' Select Case below leaves StrDari1 empty.
        For i As Integer = 0 To DtDari.Rows.Count - 1
            If CboDari.Text = DtDari.Rows(i).Item(0) Then
                StrDari = CStr(i + 1)
                Exit For
            End If
        Next
        ' For jenis 1, Strke is the column 1 code of the DtKe row whose column 0 equals the combo
        ' text. For jenis 2, the combo text itself is used. The value goes to location or to
        ' msisdn respectively.
        If RBtnJnsSrn1.Checked Then
            For i As Integer = 0 To DtKe.Rows.Count - 1
                If CboKe.Text = DtKe.Rows(i).Item(0) Then
                    Strke = CStr(DtKe.Rows(i).Item(1))
                    Exit For
                End If
            Next
        End If
        If RBtnJnsSrn2.Checked Then
            Strke = CboKe.Text
        End If

        ' The position in StrDari picks the lookup table: 1 is DtBra, 2 is DtSup, 3 is DtLoc and 4
        ' is DtCust. The CboDari1 display text is then translated into that table's column 1 code.
        Select Case StrDari
            Case "1"
                For i As Integer = 0 To DtBra.Rows.Count - 1
                    If CboDari1.Text = DtBra.Rows(i).Item(0) Then
                        StrDari1 = DtBra.Rows(i).Item(1)
                        Exit For
                    End If
                Next
            Case "2"
                For i As Integer = 0 To DtSup.Rows.Count - 1
                    If CboDari1.Text = DtSup.Rows(i).Item(0) Then
                        StrDari1 = DtSup.Rows(i).Item(1)
                        Exit For
                    End If
                Next
            Case "3"
                For i As Integer = 0 To DtLoc.Rows.Count - 1
                    If CboDari1.Text = DtLoc.Rows(i).Item(0) Then
                        StrDari1 = DtLoc.Rows(i).Item(1)
                        Exit For
                    End If
                Next
            Case "4"
                For i As Integer = 0 To DtCust.Rows.Count - 1
                    If CboDari1.Text = DtCust.Rows(i).Item(0) Then
                        StrDari1 = DtCust.Rows(i).Item(1)
                        Exit For
                    End If
                Next
        End Select
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If boobaru And StrTipe = "001" Then
            ' For new receipts of type "001", each row gets its price in cell 21 and its C_stok
            ' figure in cell 22. The loop below reads them back as price_mod and qty_mod for the
            ' master_product_modal update.
            For Each row As UltraGridRow In Me.GridMasuk.Rows
                Dim ss As String = row.Cells(8).Text
                Dim stock As Decimal = C_stok(ss)
                Dim HRG As Decimal = 0
                Try
                    Dim baris As DataRow
                    Dim DrPrdPrc As DataRow()
                    ' Apostrophes are doubled so that a product code containing a quote does not
                    ' break the filter expression. The rows come back ordered by tgl, which the
                    ' early-exit loop relies on.
                    DrPrdPrc = DtProductPrc.Select("product='" & ss.Replace("'", "''") & "'", "product,tgl")
                    ' Keeps the price of the latest tgl on or before the receipt date and
                    ' stops at the first later tgl. An exact date match wins at once. With
                    ' rows at A < B < C and a receipt date between B and C, the price of B is
                    ' used. If no row qualifies, HRG stays 0. If the lookup throws, the save stops.
                    For Each baris In DrPrdPrc
                        ' The comparisons below order like dates only while tgl holds text in the
                        ' same fixed-width yyyyMMdd form.
                        Dim strTglPrc As String = DTPTgl.Value.Date.ToString("yyyyMMdd")
                        If strTglPrc = baris(1) Then
                            HRG = baris(2)
                            Exit For
                        ElseIf strTglPrc > baris(1) Then
                            HRG = baris(2)
                        ElseIf strTglPrc < baris(1) Then
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                    MessageBox.Show("Error code: " & ex.Message)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End Try

                ' These two cells are the only output of this pass, and they are read later in the
                ' same method.
                row.Cells(21).Value = HRG
                row.Cells(22).Value = stock
            Next
        End If
        ' tx is declared outside the Try so the Catch can pass it to PRollback. It is still
        ' Nothing if the failure happens before BeginTransaction.
        Dim tx As MySqlTransaction = Nothing
        Try
            con.Open()

            ' A new receipt with an empty number box takes its number from F_Generate for strgbra
            ' and strformcode, and a result of 0 stops the save before any transaction starts.
            ' Otherwise the box text is parsed, and non-numeric text throws into the Catch.
            If boobaru And TBoxNo.Text.Trim = "" Then

                intNewNo = oTra.F_Generate(strgbra, strformcode)
                If intNewNo = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    con.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                intNewNo = Integer.Parse(TBoxNo.Text)
            End If
            ' Every statement from here to the Commit runs in this one transaction, so any
            ' exception undoes all of them together.
            tx = con.BeginTransaction()
            mySQL = ""
            '''---------------------------''
            If strstat = "D" Then
                ' A delete removes the header row by branch and number, then the trdserfa rows for
                ' the same number with form_code 'WPB'.
                mySQL = "DELETE FROM trhsrnfa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, con, tx)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(intNewNo))
                myCommand.ExecuteNonQuery()
                ''==========================
                mySQL = "DELETE FROM trdserfa WHERE `branch`=@branch AND `trno`=" & intNewNo & " and form_code='WPB'"
                myCommand = New MySqlCommand(mySQL, con, tx)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.CommandTimeout = 100000
                myCommand.ExecuteNonQuery()
                ' For type "001", after the delete, the code counts lines of the referenced order
                ' in trdpofa that have qty_del above zero. Only when none remain is that order's
                ' trhpofa header moved from dst '006' to '000', with the updating user recorded.
                If StrTipe = "001" Then
                    mySQL = "select count(`product`) as `jlhreco` from `trdpofa` where qty_del>0 and `branch`=@branch AND `trno`=@refno"
                    myCommand = New MySqlCommand(mySQL, con, tx)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@refno", TboxRef.Text)
                    Dim Reader As MySqlDataReader
                    Reader = myCommand.ExecuteReader
                    Dim connreco As Integer
                    connreco = 0
                    While Reader.Read
                        ' A NULL count is read as 0, so the status update also runs in that case.
                        connreco = IIf(IsDBNull(Reader("jlhreco")), 0, Reader("jlhreco"))
                    End While
                    ' The reader is closed before the next command because the connection allows
                    ' only one open reader at a time.
                    Reader.Close()
                    If connreco = 0 Then
                        mySQL = "`user_update`=@usr,`grpu`=@grp,`dst`='000'"
                        mySQL = "UPDATE `trhpofa` SET " & mySQL & " WHERE `dst`='006' and `branch`=@branch AND `trno`=@refno"
                        myCommand = New MySqlCommand(mySQL, con, tx)
                        myCommand.Parameters.AddWithValue("@usr", strusr)
                        myCommand.Parameters.AddWithValue("@grp", strgrp)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@refno", TboxRef.Text)
                        myCommand.ExecuteNonQuery()
                    End If
                End If
            Else
                mySQL = ""
                ' For a new receipt, jenis 1 stores @ke in location, while jenis 2 stores @ke in
                ' msisdn and StrLoc in jenis_sev. If neither radio is checked, mySQL stays empty
                ' and no header is written.
                If boobaru Then
                    If RBtnJnsSrn1.Checked Then
                        mySQL = "INSERT INTO trhsrnfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis_srn`,`type`,`ref_cons`,`ref_no`,`sjno`,`type_from`,`cd_from`,`location`,`Remarks`,`po_no`)"
                        mySQL &= " VALUES(@usr,@grp,@branch,@trno,@trdate,@jnssrn,@tipe,@cons,@refno,@sj,@dari,@dari1,@ke,@ket,@po)"
                    End If
                    If RBtnJnsSrn2.Checked Then
                        mySQL = "INSERT INTO trhsrnfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis_srn`,`jenis_sev`,`msisdn`,`type`,`ref_cons`,`ref_no`,`sjno`,`type_from`,`cd_from`,`Remarks`,`po_no`)"
                        mySQL &= " VALUES(@usr,@grp,@branch,@trno,@trdate,@jnssrn,@jnssev,@ke,@tipe,@cons,@refno,@sj,@dari,@dari1,@ket,@po)"
                    End If
                Else
                    ' For an edit, the SET list gets only the fields that differ from their Old*
                    ' snapshot, and a comma is added only when the list is already non-empty. For
                    ' example, if only the date and the remarks changed, the list is
                    ' "`trdate`=@trdate,`remarks`=@ket".
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then

                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL &= ",`trdate`=@trdate"
                        End If
                    End If
                    If StrTipe <> OldStrTipe Then
                        If mySQL.Trim = "" Then
                            mySQL = "`type`=@tipe"
                        Else
                            mySQL &= ",`type`=@tipe"
                        End If
                    End If
                    If StrJnsSrn <> OldStrTipeSrn Then
                        If mySQL.Trim = "" Then
                            mySQL = "`jenis_srn`=@jnssrn"
                        Else
                            mySQL &= ",`jenis_srn`=@jnssrn"
                        End If
                    End If

                    If CboCons.Text <> OldStrCons Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ref_cons`=@cons"
                        Else
                            mySQL &= ",`ref_cons`=@cons"
                        End If

                    End If
                    If TboxRef.Text <> OldStrRefno Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ref_no`=@refno"
                        Else
                            mySQL &= ",`ref_no`=@refno"
                        End If

                    End If
                    If TBoxSJ.Text <> OldStrSJ Then
                        If mySQL.Trim = "" Then
                            mySQL = "`sjno`=@sj"
                        Else
                            mySQL &= ",`sjno`=@sj"
                        End If

                    End If
                    If StrDari <> OldStrdari Then
                        If mySQL.Trim = "" Then
                            mySQL = "`type_from`=@dari"
                        Else
                            mySQL &= ",`type_from`=@dari"
                        End If
                    End If
                    If StrDari1 <> OldStrdarinm Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_from`=@dari1"
                        Else
                            mySQL &= ",`cd_from`=@dari1"
                        End If
                    End If
                    If RBtnJnsSrn2.Checked Then
                        If StrLoc <> OldStrke Then
                            If mySQL.Trim = "" Then
                                mySQL = "`jenis_sev`=@jnssev"
                            Else
                                mySQL &= ",`jenis_sev`=@jnssev"
                            End If

                        End If
                    End If
                    ' The changed Strke is written to location for jenis 1 and to msisdn for jenis
                    ' 2, matching the insert column sets.
                    If Strke <> OldStrke Then
                        If mySQL.Trim = "" Then
                            If RBtnJnsSrn1.Checked Then
                                mySQL = "`location`=@ke"
                            End If
                            If RBtnJnsSrn2.Checked Then
                                mySQL = "`msisdn`=@ke"
                            End If

                        Else
                            If RBtnJnsSrn1.Checked Then
                                mySQL &= ",`location`=@ke"
                            End If
                            If RBtnJnsSrn2.Checked Then
                                mySQL &= ",`msisdn`=@ke"
                            End If

                        End If
                    End If
                    If TBoxKet.Text <> OldStrKet Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@ket"
                        Else
                            mySQL &= ",`remarks`=@ket"
                        End If
                    End If

                    ' The updating user and group are prefixed only when at least one field
                    ' changed. An unchanged header therefore produces no UPDATE at all.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@usr,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhsrnfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If ''save baru then update
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

                If mySQL <> "" Then
                    ' The same full set of parameters is bound whether the text is the insert or
                    ' the update.
                    myCommand = New MySqlCommand(mySQL, con, tx)
                    myCommand.Parameters.AddWithValue("@usr", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(intNewNo))
                    myCommand.Parameters.AddWithValue("@trdate", sqlRecord)
                    myCommand.Parameters.AddWithValue("@jnssrn", StrJnsSrn)
                    myCommand.Parameters.AddWithValue("@jnssev", StrLoc)
                    myCommand.Parameters.AddWithValue("@ke", Strke)
                    myCommand.Parameters.AddWithValue("@tipe", StrTipe)
                    myCommand.Parameters.AddWithValue("@cons", CboCons.Text)
                    myCommand.Parameters.AddWithValue("@refno", TboxRef.Text)
                    myCommand.Parameters.AddWithValue("@sj", TBoxSJ.Text)
                    myCommand.Parameters.AddWithValue("@dari", StrDari)
                    myCommand.Parameters.AddWithValue("@dari1", StrDari1)
                    myCommand.Parameters.AddWithValue("@ket", TBoxKet.Text)
                    myCommand.Parameters.AddWithValue("@po", TBoxPO.Text)
                    myCommand.ExecuteNonQuery()
                End If
                '---------=============trhsrnfa
                Dim sqltrandelete As String = ""
                ' SqlTRA gathers the VALUES tuples for new detail rows. sqltrandelete gathers
                ' UPDATE statements for existing detail rows, and sqlbrandelete gathers
                ' master_product_modal updates.
                SqlTRA = ""
                Dim sqlbrandelete As String = ""
                Dim intRow As Integer = 0
                ' intRow numbers the grid rows from 1, and each row's product, colli, paket and
                ' deno texts are bound as @prd1, @colli1 and so on. Numbers are written inline
                ' instead. The same prmRow dictionary is bound to both batch commands.
                Dim prmRow As New Dictionary(Of String, Object)
                ' Values are read by cell index: 8 is the product, 3 the quantity, 4 the price, 11
                ' to 13 and 19 the line markers, and 21 and 22 the values filled by the pricing
                ' pass.
                For Each row As UltraGridRow In Me.GridMasuk.Rows
                    Dim DtPr As String = row.Cells(8).Text
                    Dim qty As Decimal = row.Cells(3).Value
                    Dim price As Decimal = row.Cells(4).Value
                    Dim Sn As String = row.Cells(9).Value
                    Dim Line_org As Short = row.Cells(11).Value
                    Dim Line_ref As Short = row.Cells(12).Value
                    Dim LineD As Short = row.Cells(13).Value
                    Dim Line_trdcj As Short = row.Cells(19).Value
                    Dim qty_mod As Decimal = row.Cells(22).Value
                    Dim price_mod As Decimal = row.Cells(21).Value
                    Dim dtMasuk, dtAktif, dtBorn As Date
                    Dim StrCcard As String = ""
                    Dim StrPaket As String = ""
                    Dim StrDeno As String = ""
                    Dim SqlNow As String = ""
                    Dim sqlBerlaku As String = ""
                    Dim sqlBorn As String = ""

                    ' Only jenis 1 reads colli and the dates in cells 6 and 7. A value that fails
                    ' to convert is swallowed, which leaves its text empty so it is written as SQL
                    ' null.
                    If RBtnJnsSrn1.Checked Then
                        StrCcard = row.Cells(2).Text
                        Try
                            If Not IsDBNull(row.Cells(6).Value) Then
                                dtMasuk = row.Cells(6).Value
                                sqlBerlaku = dtMasuk.ToString("yyyyMMdd")
                            End If
                        Catch ex As Exception

                        End Try
                        Try
                            If Not IsDBNull(row.Cells(7).Value) Then
                                dtAktif = row.Cells(7).Value
                                sqlBorn = dtAktif.ToString("yyyyMMdd")
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                    ' Only jenis 2 reads paket and deno, so for jenis 2 sqlBerlaku stays empty and
                    ' dt_berlaku is always inserted as null.
                    If RBtnJnsSrn2.Checked Then
                        StrPaket = row.Cells(23).Text
                        StrDeno = row.Cells(24).Text
                    End If
                    ' dt_born falls back to the current time when cell 5 is null or cannot be
                    ' converted, so SqlNow is never empty.
                    Try
                        If IsDBNull(row.Cells(5).Value) Then
                            dtBorn = Now
                        Else
                            dtBorn = row.Cells(5).Value
                        End If
                    Catch ERR As Exception
                        dtBorn = Now
                    End Try

                    ' The month and day are zero-padded by taking the last two characters of "0"
                    ' plus the number, so 3 becomes "03" and 12 becomes "12".
                    SqlNow = dtBorn.Year & Microsoft.VisualBasic.Right("0" & dtBorn.Month, 2) & Microsoft.VisualBasic.Right("0" & dtBorn.Day, 2)
                    ' intRow increases for every grid row, including rows skipped below, which
                    ' keeps the parameter names unique and in step with prmRow.
                    intRow = intRow + 1
                    prmRow.Add("@prd" & intRow, DtPr)
                    prmRow.Add("@colli" & intRow, StrCcard)
                    prmRow.Add("@paket" & intRow, StrPaket)
                    prmRow.Add("@deno" & intRow, StrDeno)
                    ''===update HPP di master price
                    If DtPr.Trim <> "" And StrTipe = "001" And boobaru Then
                        sqlbrandelete = sqlbrandelete & vbCrLf & " UPDATE `master_product_modal` SET `user_update`=@usr,`grpu`=@grp,`hrg_modal`=" & price_mod.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",`total_pembayaran_po`=" & (qty_mod * price_mod).ToString(System.Globalization.CultureInfo.InvariantCulture) & ",`qty_po`=" & qty_mod.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE `branch`=@branch AND `product`=@prd" & intRow & " ;"
                    End If
                    ' Only rows with a product and a quantity above zero write detail. A Line_org
                    ' of 1 adds a new row to the multi-row insert. Otherwise a Line_ref of 1
                    ' updates the existing row matched by LineD and Line_trdcj. Rows with neither
                    ' flag are left alone.
                    If DtPr.Trim <> "" And qty > 0 Then
                        mySQL = ""
                        ''=================''
                        If Line_org = 1 Then
                            ' The first tuple opens with VALUES and later ones are prefixed with a
                            ' comma, so two new rows give " VALUES(...) ,(...)". Tuple order must
                            ' match the column lists added after the loop.
                            If SqlTRA = "" Then
                                If RBtnJnsSrn1.Checked Then
                                    SqlTRA = " VALUES(@usr,@grp,@branch,@ke," & intNewNo & ",@prd" & intRow & ",@colli" & intRow & "," & qty.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & price.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & IIf(SqlNow = "", "null", SqlNow) & "," & IIf(sqlBerlaku = "", "null", sqlBerlaku) & "," & IIf(sqlBorn = "", "null", sqlBorn) & "," & Line_trdcj & ") "
                                End If
                                If RBtnJnsSrn2.Checked Then
                                    SqlTRA = " VALUES(@usr,@grp,@branch," & intNewNo & ",@prd" & intRow & "," & qty.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & price.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & IIf(SqlNow = "", "null", SqlNow) & "," & IIf(sqlBerlaku = "", "null", sqlBerlaku) & ",@paket" & intRow & ",@deno" & intRow & "," & Line_trdcj & ") "
                                End If
                            Else
                                If RBtnJnsSrn1.Checked Then
                                    SqlTRA = SqlTRA & " ,(@usr,@grp,@branch,@ke," & intNewNo & ",@prd" & intRow & ",@colli" & intRow & "," & qty.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & price.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & IIf(SqlNow = "", "null", SqlNow) & "," & IIf(sqlBerlaku = "", "null", sqlBerlaku) & "," & IIf(sqlBorn = "", "null", sqlBorn) & "," & Line_trdcj & ") "
                                End If
                                If RBtnJnsSrn2.Checked Then
                                    SqlTRA = SqlTRA & " ,(@usr,@grp,@branch," & intNewNo & ",@prd" & intRow & "," & qty.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & price.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & IIf(SqlNow = "", "null", SqlNow) & "," & IIf(sqlBerlaku = "", "null", sqlBerlaku) & ",@paket" & intRow & ",@deno" & intRow & "," & Line_trdcj & ") "
                                End If
                            End If
                        Else
                            If Line_ref = 1 Then
                                If RBtnJnsSrn1.Checked Then
                                    mySQL = "`user_update`=@usr,`grpu`=@grp,`location`=@ke,`product`=@prd" & intRow & ",`qty`=" & qty.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",`colli`=@colli" & intRow & ",`price`=" & price.ToString(System.Globalization.CultureInfo.InvariantCulture)
                                    mySQL = mySQL & ",`dt_born`=" & IIf(SqlNow = "", "null", SqlNow) & ",`dt_berlaku`=" & IIf(sqlBerlaku = "", "null", sqlBerlaku) & ",`dt_aktif`=" & IIf(sqlBorn = "", "null", sqlBorn)
                                End If
                                If RBtnJnsSrn2.Checked Then
                                    mySQL = "`user_update`=@usr,`grpu`=@grp,`product`=@prd" & intRow & ",`qty`=" & qty.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",`price`=" & price.ToString(System.Globalization.CultureInfo.InvariantCulture)
                                    mySQL = mySQL & ",`dt_born`=" & IIf(SqlNow = "", "null", SqlNow) & ",`hour_topup`=@paket" & intRow & ",`refno`=@deno" & intRow
                                End If
                                ' The WHERE clause matches on both line and line_ref. Each
                                ' statement ends with a semicolon so that several can be sent in
                                ' one command.
                                mySQL = "UPDATE `trdsrnfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=" & intNewNo & " AND `line`=" & LineD & " AND `line_ref`=" & Line_trdcj & "; "
                                ''
                                If sqltrandelete = "" Then
                                    sqltrandelete = mySQL
                                Else
                                    sqltrandelete = sqltrandelete & mySQL
                                End If
                            End If
                        End If

                    End If
                Next
                ' The master_product_modal updates run as their own multi-statement command,
                ' before the detail rows are written.
                If sqlbrandelete.Trim <> "" Then
                    myCommand = New MySqlCommand(sqlbrandelete, con, tx)
                    myCommand.Parameters.AddWithValue("@usr", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    For Each prm As KeyValuePair(Of String, Object) In prmRow
                        myCommand.Parameters.AddWithValue(prm.Key, prm.Value)
                    Next
                    myCommand.ExecuteNonQuery()
                End If
                ' The INSERT column list is chosen by jenis and must match the tuple shape built
                ' in the loop. Jenis 2 has no location and no colli column.
                If SqlTRA <> "" Then
                    If RBtnJnsSrn1.Checked Then
                        SqlTRA = "INSERT INTO `trdsrnfa`(`user_edit`,`grpe`,`branch`,`location`,`trno`,`product`,`colli`,`qty`,`price`,`dt_born`,`dt_berlaku`,`dt_aktif`,`line_ref`) " & SqlTRA & "; "
                    End If
                    If RBtnJnsSrn2.Checked Then
                        SqlTRA = "INSERT INTO `trdsrnfa`(`user_edit`,`grpe`,`branch`,`trno`,`product`,`qty`,`price`,`dt_born`,`dt_berlaku`,`hour_topup`,`refno`,`line_ref`) " & SqlTRA & "; "
                    End If
                End If
                ' Detail updates and the new-row insert are sent together as one command, with the
                ' updates first.
                If Not sqltrandelete = "" Or Not SqlTRA = "" Then
                    SqlTRA = sqltrandelete & vbCrLf & SqlTRA
                    myCommand = New MySqlCommand(SqlTRA, con, tx)
                    myCommand.Parameters.AddWithValue("@usr", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@ke", Strke)
                    For Each prm As KeyValuePair(Of String, Object) In prmRow
                        myCommand.Parameters.AddWithValue(prm.Key, prm.Value)
                    Next
                    myCommand.ExecuteNonQuery()
                End If
            End If
            strSql = ""
            ' The success message is shown only after the commit, using TBoxCons and the receipt
            ' number.
            tx.Commit()

            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & intNewNo & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & intNewNo & " telah disimpan ")
            End If
        Catch ex As Exception
            ' On failure, the transaction is rolled back and the connection closed. The form is
            ' not cleared, so the entered data stays for another attempt.
            MessageBox.Show("Error code: " & ex.Message)
            PRollback(tx)
            con.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        ' This runs after success, so the form is cleared and
        ' boobaru is reset.
        con.Close()
        Me.Cursor = Cursors.Default
        boobaru = False
        PClear()
    End Sub
End Class
