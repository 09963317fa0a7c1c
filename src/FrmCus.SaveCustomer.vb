' Saves, updates or deletes one customer of the current branch from the form's fields, inside one
' MySQL transaction. PSaved first checks permissions and required fields, then derives sales,
' category, region, price-plan and date values from the controls. A new customer gets a generated
' five-digit code before anything is written. Delete mode refuses a customer that has rows in
' trhinvfa with type_cust '3' and otherwise removes the master row and its service rows. Save mode
' inserts the master row or updates only the columns that differ from the Old* snapshot fields,
' then writes the service grid rows flagged as new or edited, and commits everything together.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FrmCus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strstat selects the action: "D" deletes the customer shown in TBoxKode, and any other value
    ''' saves it, as an insert when boobaru is set and as an update otherwise.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Dim slang As Boolean
        ' The wait cursor is set first, so each early exit below has to put Cursors.Default back
        ' itself before leaving.
        Me.Cursor = Cursors.WaitCursor
        slang = False
        ' The check only stops the user when all three permission flags are zero. One nonzero flag
        ' lets any action through, so a user who may only create can still reach the delete path.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            ' Tdk dijinin y..

            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The code is required only for an existing customer, because a new one receives a
        ' generated code inside the transaction.
        If TBoxKode.Text.Trim = "" And Not boobaru Then
            ErrProv.SetError(TBoxKode, "Kode tidak boleh kosong")
            ' slang only collects failures, so every empty required field gets its ErrorProvider
            ' mark in one pass before the method leaves.
            slang = True
        End If

        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            slang = True
        End If

        If CBoxSales.Text.Trim = "" Then
            ErrProv.SetError(CBoxSales, "Sales tidak boleh kosong")
            slang = True
        End If

        If CBoxKat.Text.Trim = "" Then
            ErrProv.SetError(CBoxKat, "Kategori tidak boleh kosong")
            slang = True
        End If

        If CBoxWil.Text.Trim = "" Then
            ErrProv.SetError(CBoxWil, "Wilayah tidak boleh kosong")
            slang = True
        End If

        ' Besides failed validation, a delete request for a customer that was never saved (boobaru
        ' with "D") ends here silently, since there is no row to remove.
        If slang Or (boobaru And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim IntModel, nLDT, i As Integer
        Dim ConnDB As New MySqlConnection
        Dim Coll As New MySqlCommand
        Dim str2, strfield, strTgl, strTgL2, strKat, strIsat, strWil As String
        Dim Row As DataRow
        Dim strsales, strkode As String
        ' trans starts as Nothing so the Catch block can hand it to PRollback even when the
        ' failure happens before BeginTransaction runs.
        Dim trans As MySqlTransaction = Nothing

        ' The combo texts carry a key followed by other text. Sales takes the first 5 characters,
        ' category the last 10 and region the first 10, each trimmed. For example, "AB12 Name"
        ' gives Left 5 = "AB12 ", which trims to "AB12".
        strsales = Microsoft.VisualBasic.Left(CBoxSales.Text, 5).Trim
        strKat = Microsoft.VisualBasic.Right(CBoxKat.Text, 10).Trim
        strWil = Microsoft.VisualBasic.Left(CBoxWil.Text, 10).Trim
        ' An empty category combo yields an empty Right(…,10), so the category falls back to "0"
        ' rather than an empty string.
        If strKat.Trim = "" Then
            strKat = "0"
        End If
        strIsat = "0"
        ' The check box is stored as the text "1" or "0", and the update path compares it with
        ' OldStrIsatSvr in that same text form.
        If ChkServer.Checked Then
            strIsat = "1"
        End If

        ConnDB = F_con(NorneMexMod.Strsvr, strusr, strpass, StrdbMain)
        ' Dates are sent as yyyymmdd strings. The "0" prefix plus Right(…,2) pads month and day,
        ' so month 3 gives Right("03",2) = "03" and month 12 gives Right("012",2) = "12".
        strTgl = Year(DTPGabung.Value) & Microsoft.VisualBasic.Right("0" & DTPGabung.Value.Month, 2) & Microsoft.VisualBasic.Right("0" & DTPGabung.Value.Day, 2)
        strTgL2 = Year(DTPPTLhr.Value) & Microsoft.VisualBasic.Right("0" & DTPPTLhr.Value.Month, 2) & Microsoft.VisualBasic.Right("0" & DTPPTLhr.Value.Day, 2)

        strfield = ""
        nLDT = 0
        ' nLDT is the price plan id: column 1 of the first Dtprice row whose nama equals the
        ' selected text. Quotes are doubled for the Select filter. It stays 0 when the combo is
        ' empty or no row matches, and it is concatenated into the SQL as an integer literal.
        If CboHarga.Text <> "" Then
            For Each Row In Dtprice.Select("nama='" & CboHarga.Text.Trim.Replace("'", "''") & "'", "nama")
                nLDT = Row(1)
                Exit For
            Next
        End If

        Try
            ConnDB.Open()
            ' Every write below is attached to this one transaction, so the master row and the
            ' service rows commit or fail together.
            trans = ConnDB.BeginTransaction()

            Dim intRowsAffect As Integer
            Dim dataSR As MySqlDataReader

            If boobaru Then

                ' F_Generate supplies the next running number for branch strgbra and series "CUS".
                ' A result of 0 is treated as a series that has not been set up.
                IntModel = (NorneMexTra1.F_Generate(NorneMexMod.strgbra, "CUS"))

                If IntModel = 0 Then
                    System.Windows.Forms.MessageBox.Show("Master Running Number belum dikonfiguransi")
                    ConnDB.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' The number is left-padded to five characters by prefixing "0000" and keeping the
                ' rightmost five. For example, 7 gives "00007" and 123 gives "00123". The padded
                ' code is written back into TBoxKode, which the master insert and every service
                ' row insert then read as @code.
                TBoxKode.Text = Microsoft.VisualBasic.Right("0000" & IntModel.ToString.Trim, 5)

            End If
            ' str2 is cleared here because it is reused as a second SQL buffer in the update and
            ' grid steps.
            str2 = ""
            If strstat = "D" Then
                ' This counts the invoices in trhinvfa that belong to this customer code and
                ' branch with type_cust '3'. Any nonzero count blocks the delete.
                strfield = "select distinct count(`trno`) as jlh from `trhinvfa` where `type_cust`='3' and `cd_cust`=@code and `branch`=@branch order by `trno`"
                myCommand = New MySqlCommand(strfield, ConnDB)
                myCommand.Parameters.AddWithValue("@code", TBoxKode.Text.Trim)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                dataSR = myCommand.ExecuteReader
                intRowsAffect = 0
                While dataSR.Read
                    ' The aggregate returns a single row. A NULL count is read as 0.
                    intRowsAffect = IIf(IsDBNull(dataSR("jlh")), "0", dataSR("jlh"))
                End While
                dataSR.Close()

                ' A customer with invoices keeps its rows. The reason is shown on the code field
                ' through the ErrorProvider instead of a message box.
                If intRowsAffect > 0 Then
                    ErrProv.SetError(TBoxKode, " Kode Pelanggan ini sudah ada Invoice, tidak bisa dihapus")

                    ConnDB.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' Both DELETE statements run in one command under the transaction, so the master
                ' row and all of its master_customer_sev rows for this branch go together.
                strfield = "DELETE FROM master_customer WHERE `code`=@code and branch=@branch; "
                strfield = strfield & " DELETE FROM master_customer_sev WHERE branch=@branch and cd_cust=@code; "
                Coll = New MySqlCommand(strfield, ConnDB, trans)
                Coll.Parameters.AddWithValue("@code", TBoxKode.Text)
                Coll.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                Coll.ExecuteNonQuery()
            Else
                If boobaru Then 'Insert
                    ' The insert writes every column from the form at once. price_plan is the only
                    ' value spliced in as a literal (nLDT); all others are bound parameters filled
                    ' further down.
                    strfield = "INSERT INTO master_customer(`user_edit`,`grpe`,`branch`,`code`,`name`,`addr`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`person`,`hp`,`npwp`,`category`,`sales`,`wilayah`,`dt_gabung`,`owner_name`,`owner_addr`,`owner_city`,`owner_zip`,`owner_phone`,`owner_fax`,`owner_hp`,`owner_sim`,`owner_placeB`,`owner_dateB`,`owner_sex`,`owner_religion`,`owner_mother`,`Operator_Id`,`isat_server`,`rtrw`,`kecamatan`,`kelurahan`,price_plan,rek_piutang_dagang)"
                    strfield = strfield & " VALUES(@usr,@grp,@branch,@code,@name,@addr,@city,@zip,@phone"
                    strfield = strfield & ",@fax,@website,@email,@person,@hp,@npwp,@category,@sales,@wilayah,@dtgabung"
                    strfield = strfield & ",@ownername,@owneraddr,@ownercity,@ownerzip,@ownerphone,@ownerfax,@ownerhp,@ownersim"
                    strfield = strfield & ",@ownerplace,@ownerdate,@ownersex,@ownerreligion,@ownermother,@operatorid,@isatserver,@rtrw,@kecamatan,@kelurahan," & nLDT & ",@norek)"

                Else
                    ' Update 

                    If TBoxNama.Text <> OldStrNama Then
                        ' Each changed field appends "column=@param" to strfield, with a comma
                        ' when something is already there. For example, if only name and city
                        ' changed, strfield becomes "`name`=@name,`city`=@city". A field equal to
                        ' its Old* snapshot adds nothing.
                        If strfield.Trim = "" Then
                            strfield = "`name`=@name"
                        Else
                            strfield = strfield & ",`name`=@name"
                        End If
                    End If

                    If TBoxAlamat.Text <> OldStralamat Then
                        If strfield.Trim = "" Then
                            strfield = "`addr`=@addr"
                        Else
                            strfield = strfield & ",`addr`=@addr"
                        End If
                    End If

                    If TBoxRTRW.Text <> OldStrRtrw Then
                        If strfield.Trim = "" Then
                            strfield = "`rtrw`=@rtrw"
                        Else
                            strfield = strfield & ",`rtrw`=@rtrw"
                        End If
                    End If

                    If TBoxKelurahan.Text <> OldStrKelurahan Then
                        If strfield.Trim = "" Then
                            strfield = "`kelurahan`=@kelurahan"
                        Else
                            strfield = strfield & ",`kelurahan`=@kelurahan"
                        End If
                    End If

                    If TBoxkecamatan.Text <> OldStrKecamatan Then
                        If strfield.Trim = "" Then
                            strfield = "`kecamatan`=@kecamatan"
                        Else
                            strfield = strfield & ",`kecamatan`=@kecamatan"
                        End If
                    End If

                    If TBoxKota.Text <> OldStrKota Then
                        If strfield.Trim = "" Then
                            strfield = "`city`=@city"
                        Else
                            strfield = strfield & ",`city`=@city"
                        End If
                    End If

                    If TBoxPos.Text <> OldStrPos Then
                        If strfield.Trim = "" Then
                            strfield = "`zip`=@zip"
                        Else
                            strfield = strfield & ",`zip`=@zip"
                        End If
                    End If

                    If TBoxTlp.Text <> OldStrTlp Then
                        If strfield.Trim = "" Then
                            strfield = "`phone`=@phone"
                        Else
                            strfield = strfield & ",`phone`=@phone"
                        End If
                    End If

                    If TBoxFax.Text <> OldStrFax Then
                        If strfield.Trim = "" Then
                            strfield = "`fax`=@fax"
                        Else
                            strfield = strfield & ",`fax`=@fax"
                        End If
                    End If

                    If TBoxWeb.Text <> OldStrWeb Then
                        If strfield.Trim = "" Then
                            strfield = "`website`=@website"
                        Else
                            strfield = strfield & ",`website`=@website"
                        End If
                    End If

                    If TBoxEmail.Text <> OldStrEmail Then
                        If strfield.Trim = "" Then
                            strfield = "`email`=@email"
                        Else
                            strfield = strfield & ",`email`=@email"
                        End If
                    End If

                    If TBoxPerson.Text <> OldStrPerson Then
                        If strfield.Trim = "" Then
                            strfield = "`person`=@person"
                        Else
                            strfield = strfield & ",`person`=@person"
                        End If
                    End If

                    If TBoxHP.Text <> OldStrHP Then
                        If strfield.Trim = "" Then
                            strfield = "`hp`=@hp"
                        Else
                            strfield = strfield & ",`hp`=@hp"
                        End If
                    End If
                    str2 = strfield

                    If TBoxNPWP.Text <> OldStrNPWP Then
                        If strfield.Trim = "" Then
                            strfield = "`npwp`=@npwp"
                        Else
                            strfield = strfield & ",`npwp`=@npwp"
                        End If
                    End If

                    ' Category, sales and region are compared through the derived key values, not
                    ' the full combo text, so editing only the text after the key does not count
                    ' as a change.
                    If strKat <> OldStrKat Then
                        If strfield.Trim = "" Then
                            strfield = "`category`=@category"
                        Else
                            strfield = strfield & ",`category`=@category"
                        End If
                    End If

                    ' A sales change is written only when intspecial is 1. Otherwise a different
                    ' sales selection is left out of the UPDATE, and the stored sales code stays
                    ' as it was.
                    If intspecial = 1 Then
                        If strsales <> OldStrSales Then
                            If strfield.Trim = "" Then
                                strfield = "`sales`=@sales"
                            Else
                                strfield = strfield & ",`sales`=@sales"
                            End If
                        End If
                    End If

                    If strWil <> OldStrWil Then
                        If strfield.Trim = "" Then
                            strfield = "`wilayah`=@wilayah"
                        Else
                            strfield = strfield & ",`wilayah`=@wilayah"
                        End If
                    End If

                    ' The old price plan is held as text and compared with nLDT's string form. For
                    ' example, an old "3" with no matching combo row (nLDT 0) writes
                    ' `price_plan`=0.
                    If OldStrHarga.Trim <> nLDT.ToString Then

                        If strfield.Trim = "" Then
                            strfield = "`price_plan`=" & nLDT
                        Else
                            strfield = strfield & ",`price_plan`=" & nLDT
                        End If
                    End If

                    ' The join date is compared as the full DTPGabung value but stored through the
                    ' yyyymmdd string, just like the owner birth date below.
                    If DTPGabung.Value <> OldDtpGabung Then

                        If strfield.Trim = "" Then
                            strfield = "`dt_gabung`=@dtgabung"
                        Else
                            strfield = strfield & ",`dt_gabung`=@dtgabung"
                        End If
                    End If

                    If TBoxPPemilik.Text <> OldStrPPemilik Then

                        If strfield.Trim = "" Then
                            strfield = "`owner_name`=@ownername"
                        Else
                            strfield = strfield & ",`owner_name`=@ownername"
                        End If

                        If str2.Trim = "" Then
                            str2 = "`owner`=@ownername"
                        Else
                            str2 = str2 & ",`owner`=@ownername"
                        End If
                    End If

                    If TBoxPAlamat.Text <> OldStrPAlamat Then

                        If strfield.Trim = "" Then
                            strfield = "`owner_addr`=@owneraddr"
                        Else
                            strfield = strfield & ",`owner_addr`=@owneraddr"
                        End If
                    End If

                    If TBoxPKota.Text <> OldStrPKota Then
                        If strfield.Trim = "" Then
                            strfield = "`owner_city`=@ownercity"
                        Else
                            strfield = strfield & ",`owner_city`=@ownercity"
                        End If
                    End If

                    If TBoxPPos.Text <> OldStrPPos Then
                        If strfield.Trim = "" Then
                            strfield = "`owner_zip`=@ownerzip"
                        Else
                            strfield = strfield & ",`owner_zip`=@ownerzip"
                        End If
                    End If

                    If TBoxPTlp.Text <> OldStrPTlp Then
                        If strfield.Trim = "" Then
                            strfield = "`owner_phone`=@ownerphone"
                        Else
                            strfield = strfield & ",`owner_phone`=@ownerphone"
                        End If
                    End If

                    If TBoxPFax.Text <> OldStrPFax Then
                        If strfield.Trim = "" Then
                            strfield = "`owner_fax`=@ownerfax"
                        Else
                            strfield = strfield & ",`owner_fax`=@ownerfax"
                        End If
                    End If

                    If TBoxPHP.Text <> OldStrPHP Then
                        If strfield.Trim = "" Then
                            strfield = "`owner_hp`=@ownerhp"
                        Else
                            strfield = strfield & ",`owner_hp`=@ownerhp"
                        End If
                    End If

                    If TBoxPSIM.Text <> OldStrPSIM Then
                        If strfield.Trim = "" Then
                            strfield = "`owner_sim`=@ownersim"
                        Else
                            strfield = strfield & ",`owner_sim`=@ownersim"
                        End If
                    End If

                    If TBoxPTmp.Text <> OldStrPTmp Then
                        If strfield.Trim = "" Then
                            strfield = "`owner_placeB`=@ownerplace"
                        Else
                            strfield = strfield & ",`owner_placeB`=@ownerplace"
                        End If
                    End If

                    If DTPPTLhr.Value <> OldDtPTLhr Then
                        If strfield.Trim = "" Then
                            strfield = "`owner_dateB`=@ownerdate"
                        Else
                            strfield = strfield & ",`owner_dateB`=@ownerdate"
                        End If
                    End If

                    If CBoxPJk.Text <> OldStrPJK Then
                        If strfield.Trim = "" Then
                            strfield = "`owner_sex`=@ownersex"
                        Else
                            strfield = strfield & ",`owner_sex`=@ownersex"
                        End If
                    End If

                    If CBoxPAgama.Text <> OldStrPAgama Then
                        If strfield.Trim = "" Then
                            strfield = "`owner_religion`=@ownerreligion"
                        Else
                            strfield = strfield & ",`owner_religion`=@ownerreligion"
                        End If
                    End If

                    If TBoxPIbu.Text <> OldStrPIbu Then
                        If strfield.Trim = "" Then
                            strfield = "`owner_mother`=@ownermother"
                        Else
                            strfield = strfield & ",`owner_mother`=@ownermother"
                        End If
                    End If

                    If TBoxIDOpr.Text <> OldStrIDOpr Then
                        If strfield.Trim = "" Then
                            strfield = "`Operator_Id`=@operatorid"
                        Else
                            strfield = strfield & ",`Operator_Id`=@operatorid"
                        End If
                    End If

                    ' The server flag is compared as text, "1" or "0", against the snapshot.
                    If OldStrIsatSvr <> strIsat Then
                        If strfield.Trim = "" Then
                            strfield = "`isat_server`=@isatserver"
                        Else
                            strfield = strfield & ",`isat_server`=@isatserver"
                        End If
                    End If

                    ' The receivables account number from TBoxNorekGL is updated only when it
                    ' differs from OldStrnorekGL.
                    If OldStrnorekGL <> TBoxNorekGL.Text Then
                        If strfield.Trim = "" Then
                            strfield = "`rek_piutang_dagang`=@norek"
                        Else
                            strfield = strfield & ",`rek_piutang_dagang`=@norek"
                        End If
                    End If

                    ' The user and group stamps are added only when at least one column changed,
                    ' so a save with no edits runs no master UPDATE at all. The row is matched by
                    ' code and branch.
                    If strfield.Trim <> "" Then
                        strfield = strfield & ",`user_update`=@usr,`grpu`=@grp"
                        strfield = "UPDATE master_customer SET " & strfield & " WHERE `code`=@code and branch=@branch"
                    End If
                End If


                ' One full parameter set serves both the INSERT and any partial UPDATE. The
                ' statement text decides which of the parameters it actually uses.
                If strfield.Trim <> "" Then

                    Coll = New MySqlCommand(strfield, ConnDB, trans)
                    Coll.Parameters.AddWithValue("@usr", strusr)
                    Coll.Parameters.AddWithValue("@grp", strgrp)
                    Coll.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    Coll.Parameters.AddWithValue("@code", TBoxKode.Text)
                    Coll.Parameters.AddWithValue("@name", TBoxNama.Text)
                    Coll.Parameters.AddWithValue("@addr", TBoxAlamat.Text)
                    Coll.Parameters.AddWithValue("@city", TBoxKota.Text)
                    Coll.Parameters.AddWithValue("@zip", TBoxPos.Text)
                    Coll.Parameters.AddWithValue("@phone", TBoxTlp.Text)
                    Coll.Parameters.AddWithValue("@fax", TBoxFax.Text)
                    Coll.Parameters.AddWithValue("@website", TBoxWeb.Text)
                    Coll.Parameters.AddWithValue("@email", TBoxEmail.Text)
                    Coll.Parameters.AddWithValue("@person", TBoxPerson.Text)
                    Coll.Parameters.AddWithValue("@hp", TBoxHP.Text)
                    Coll.Parameters.AddWithValue("@npwp", TBoxNPWP.Text)
                    Coll.Parameters.AddWithValue("@category", strKat)
                    Coll.Parameters.AddWithValue("@sales", strsales)
                    Coll.Parameters.AddWithValue("@wilayah", strWil)
                    Coll.Parameters.AddWithValue("@dtgabung", strTgl)
                    Coll.Parameters.AddWithValue("@ownername", TBoxPPemilik.Text)
                    Coll.Parameters.AddWithValue("@owneraddr", TBoxPAlamat.Text)
                    Coll.Parameters.AddWithValue("@ownercity", TBoxPKota.Text)
                    Coll.Parameters.AddWithValue("@ownerzip", TBoxPPos.Text)
                    Coll.Parameters.AddWithValue("@ownerphone", TBoxPTlp.Text)
                    Coll.Parameters.AddWithValue("@ownerfax", TBoxPFax.Text)
                    Coll.Parameters.AddWithValue("@ownerhp", TBoxPHP.Text)
                    Coll.Parameters.AddWithValue("@ownersim", TBoxPSIM.Text)
                    Coll.Parameters.AddWithValue("@ownerplace", TBoxPTmp.Text)
                    Coll.Parameters.AddWithValue("@ownerdate", strTgL2)
                    Coll.Parameters.AddWithValue("@ownersex", CBoxPJk.Text)
                    Coll.Parameters.AddWithValue("@ownerreligion", CBoxPAgama.Text)
                    Coll.Parameters.AddWithValue("@ownermother", TBoxPIbu.Text)
                    Coll.Parameters.AddWithValue("@operatorid", TBoxIDOpr.Text)
                    Coll.Parameters.AddWithValue("@isatserver", strIsat)
                    Coll.Parameters.AddWithValue("@rtrw", TBoxRTRW.Text)
                    Coll.Parameters.AddWithValue("@kecamatan", TBoxkecamatan.Text)
                    Coll.Parameters.AddWithValue("@kelurahan", TBoxKelurahan.Text)
                    Coll.Parameters.AddWithValue("@norek", TBoxNorekGL.Text)
                    Coll.ExecuteNonQuery()
                End If
                Dim RowG As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim shtstat, shtdec As Short
                Dim stPay, strMs1, strMs2, strOldMs2 As String

                ' Each grid row describes one service line. Cell 1 is the type, cells 2 and 3 are
                ' the current msisdn1 and msisdn2, cell 4 flags a new row, cell 5 flags an edited
                ' row, and cells 6 and 7 hold the previous msisdn1 and msisdn2 used to find the
                ' stored row.
                For Each RowG In GrdCusS.Rows

                    strkode = RowG.Cells(1).Text
                    strMs1 = RowG.Cells(2).Text
                    strMs2 = RowG.Cells(3).Text
                    shtstat = RowG.Cells(4).Value
                    shtdec = RowG.Cells(5).Value
                    stPay = RowG.Cells(6).Text
                    strOldMs2 = RowG.Cells(7).Text


                    ' The type shown in the grid is translated through DtSJenis from column 0 to
                    ' column 1 before it is stored. A value with no match is kept unchanged.
                    For i = 0 To DtSJenis.Rows.Count - 1
                        If strkode.Trim = DtSJenis.Rows(i).Item(0).ToString.Trim Then
                            strkode = DtSJenis.Rows(i).Item(1)
                            Exit For
                        End If
                    Next i

                    ' Rows missing a type or either number are skipped without any message.
                    If Not strkode.Trim = "" And Not strMs1.Trim = "" And Not strMs2.Trim = "" Then

                        str2 = ""
                        ' The new flag is checked before the edit flag, so a row flagged both ways
                        ' is inserted rather than updated. A row with neither flag leaves str2
                        ' empty and is not written.
                        If shtstat = 1 Then
                            str2 = "INSERT INTO master_customer_sev(`user_edit`,`grpe`,`branch`,`cd_cust`,`jenis`,`msisdn1`,`msisdn2`)"
                            str2 = str2 & " VALUES(@usr,@grp,@branch,@code,@jenis,@ms1,@ms2)"

                        ElseIf shtdec = 1 Then
                            ' msisdn1 and msisdn2 are set only when they differ from their
                            ' previous values. The user and group stamps are always added, so an
                            ' edited row with unchanged numbers still gets an UPDATE.
                            If strMs1 <> stPay Then
                                If str2.Trim = "" Then
                                    str2 = "`msisdn1`=@ms1"
                                Else
                                    str2 = str2 & ",`msisdn1`=@ms1"
                                End If
                            End If

                            If strMs2 <> strOldMs2 Then
                                If str2.Trim = "" Then
                                    str2 = "`msisdn2`=@ms2"
                                Else
                                    str2 = str2 & ",`msisdn2`=@ms2"
                                End If
                            End If
                            If str2.Trim = "" Then
                                str2 = "`user_update`=@usr,`grpu`=@grp"
                            Else
                                str2 = str2 & ",`user_update`=@usr,`grpu`=@grp"
                            End If
                            ' The row is found by its previous number pair plus branch and
                            ' customer code. For example, a row whose old pair was stPay and
                            ' strOldMs2 is updated even when both numbers are being replaced.
                            str2 = "UPDATE master_customer_sev SET " & str2 & " WHERE `msisdn1`=@oldms1 and `msisdn2`=@oldms2 and branch=@branch and cd_cust=@code"

                        End If

                        ' Parameters for both the insert and update forms are always added,
                        ' including @oldms1 and @oldms2, which only the UPDATE uses.
                        If str2 <> "" Then
                            myCommand = New MySqlCommand(str2, ConnDB, trans)
                            myCommand.Parameters.AddWithValue("@usr", strusr)
                            myCommand.Parameters.AddWithValue("@grp", strgrp)
                            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                            myCommand.Parameters.AddWithValue("@code", TBoxKode.Text)
                            myCommand.Parameters.AddWithValue("@jenis", strkode)
                            myCommand.Parameters.AddWithValue("@ms1", strMs1)
                            myCommand.Parameters.AddWithValue("@ms2", strMs2)
                            myCommand.Parameters.AddWithValue("@oldms1", stPay)
                            myCommand.Parameters.AddWithValue("@oldms2", strOldMs2)
                            myCommand.ExecuteNonQuery()
                        End If
                    End If

                Next
            End If

            ' The commit is reached only after the master statement and every grid statement have
            ' run without an exception, so they are stored together.
            trans.Commit()
            strpes = ""
            If strstat = "D" Then

                MessageBox.Show(TBoxNama.Text & " telah dihapus ")
            Else

                MessageBox.Show(TBoxNama.Text & " telah disimpan")
            End If


        Catch ex As Exception
            ' After an error nothing of the save stays, the message is shown, and the form keeps
            ' what the user typed.
            PRollback(trans)
            ' Only the exception message is shown. The connection is closed and the cursor
            ' restored here, because this path leaves before the normal cleanup below.
            MessageBox.Show("Error code: " & ex.Message)
            ConnDB.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        ' Normal completion closes the connection after the confirmation message has been
        ' dismissed, then resets the cursor.
        ConnDB.Close()
        Me.Cursor = Cursors.Default

        ' The form is cleared after every save or delete that reaches here.
        Pclear()

    End Sub
End Class
