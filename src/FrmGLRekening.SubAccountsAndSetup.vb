' Loads general-ledger account data from MySQL into the form's data tables and text boxes, and
' inserts, updates or deletes rows of master_tabel_rek. Ptampil3, Ptampil4 and Ptampil5 each get a
' connection from the shared server credentials and run their queries one after another on that
' one connection. Each shows any exception in a message box, then closes the connection and
' restores the cursor. They share the class-level mycn, myCommand and mySQL fields, while PSaved1
' uses its own local connection and command. PSaved1 reads the boobaru flag, which Ptampil5 also
' sets, to choose between insert and update and to refuse a delete.
Imports MySql.Data.MySqlClient

Partial Public Class FrmGLRekening
    Inherits System.Windows.Forms.Form

    Public Sub Ptampil3()
        ' Toolbar tools 1 and 2 are both disabled while this list is shown, whereas Ptampil5
        ' enables tool 1.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        ' The key "rek" joins the table code and the account code into one string. The left join
        ' keeps sub-accounts that have no parent account, so name1 comes back null and becomes an
        ' empty string below.
        mySQL = "select distinct concat(a.`kd_tbl_rek`,a.`kd_rek`) as rek,b.`name` as name1,a.`code`, a.`name`,a.`jenis_sal` from `master_rek_sub` a left join `master_rek` b on (a.`kd_tbl_rek`=b.`kd_tbl_rek` and a.`kd_rek`=b.code) order by a.`kd_tbl_rek`,a.`kd_rek`,a.`code`"
        Dim addNew2 As Boolean
        addNew2 = False
        Dim myReader As MySqlDataReader
        Dim strstate As String = ""
        Dim i As Integer = 0
        Dim drj1 As DataRow
        Dim drj2 As DataRow

        ' Both tables are emptied before filling, so repeated calls replace rows rather than
        ' append them; they are emptied even when the connection then fails.
        DtSubRek.Rows.Clear()
        DtReke.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()

                ' i gives a 1-based row number in column 0, so the third row read gets 3.
                i += 1
                drj1 = DtSubRek.NewRow
                drj1(0) = i
                drj1(1) = IIf(IsDBNull(myReader.Item("rek")), "", myReader.Item("rek"))
                drj1(2) = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                drj1(3) = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                drj1(4) = IIf(IsDBNull(myReader.Item("name1")), "", myReader.Item("name1"))
                drj1(5) = IIf(IsDBNull(myReader.Item("jenis_sal")), "", myReader.Item("jenis_sal"))
                ' Balance-type codes are expanded for display: "D" becomes "Debet" and "K" becomes
                ' "Kredit". Any other value, including the empty string from a null, is kept as
                ' read.
                Select Case drj1(5).trim
                    Case "D"
                        drj1(5) = "Debet"
                    Case "K"
                        drj1(5) = "Kredit"
                End Select

                DtSubRek.Rows.Add(drj1)

            End While
            myReader.Close()

            ' The first reader is closed before this query runs, because a MySqlConnection allows
            ' only one open reader at a time. DtReke receives the parent accounts in the same
            ' concatenated key form used in column 1 of DtSubRek, together with the balance type
            ' of their account table.
            mySQL = "select distinct concat(a.`kd_tbl_rek`,a.`code`) as kode, a.`name`,aa.jenis_sal from `master_rek` a left join `master_tabel_rek` aa on (a.`kd_tbl_rek`=aa.`code`) order by a.`kd_tbl_rek`,a.`code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()

                drj2 = DtReke.NewRow

                drj2(0) = IIf(IsDBNull(myReader.Item("kode")), "", myReader.Item("kode"))
                drj2(1) = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                drj2(2) = IIf(IsDBNull(myReader.Item("jenis_sal")), "", myReader.Item("jenis_sal"))
                Select Case drj2(2).ToString.Trim
                    Case "D"
                        drj2(2) = "Debet"
                    Case "K"
                        drj2(2) = "Kredit"
                End Select

                DtReke.Rows.Add(drj2)

            End While

            myReader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        ' Close sits outside the Try, so it runs both after success and after a caught error.
        mycn.Close()

        Me.Cursor = Cursors.Default
    End Sub

    Public Sub Ptampil4()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        ' The key joins the table, account and sub-account codes. rek1 is the parent sub-account's
        ' name and cab is the project name; each is empty when its join finds no row.
        mySQL = "select distinct concat(a.`kd_tbl_rek`,a.`kd_rek`,a.`sub_kd_rek`) as rek,b.`name` as rek1,c.`name` as cab,a.`code`,a.`name`,a.`account` from `master_rek_sub2` a left join `master_rek_sub` b on (a.`kd_tbl_rek`=b.`kd_tbl_rek` and a.`kd_rek`=b.`kd_rek` and a.`sub_kd_rek`=b.code) left join `master_proyek` c on (a.`kd_proyek`=c.code) " & _
            " order by a.`kd_tbl_rek`,a.`kd_rek`,a.`code`"
        Dim addNew2 As Boolean
        addNew2 = False
        Dim myReader As MySqlDataReader
        Dim strstate As String = ""
        Dim i As Integer = 0
        Dim drj1 As DataRow
        Dim drj2 As DataRow

        DtSubRek1.Rows.Clear()
        ' DtReke is refilled here with sub-account keys instead of the account keys loaded by
        ' Ptampil3, so its contents depend on which of the two routines ran last.
        DtReke.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()

                i += 1
                drj1 = DtSubRek1.NewRow
                drj1(0) = i
                drj1(1) = IIf(IsDBNull(myReader.Item("rek")), "", myReader.Item("rek"))
                drj1(2) = IIf(IsDBNull(myReader.Item("cab")), "", myReader.Item("cab"))
                drj1(3) = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                drj1(4) = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                drj1(5) = IIf(IsDBNull(myReader.Item("account")), "", myReader.Item("account"))
                drj1(6) = IIf(IsDBNull(myReader.Item("rek1")), "", myReader.Item("rek1"))


                DtSubRek1.Rows.Add(drj1)

            End While
            myReader.Close()

            ' DtCab holds projects with the name in column 0 and the code in column 1, the reverse
            ' of the query's column order.
            DtCab.Rows.Clear()
            mySQL = "select distinct `code`, `name` from `master_proyek` order by `code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()

                drj2 = DtCab.NewRow

                drj2(1) = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                drj2(0) = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                DtCab.Rows.Add(drj2)

            End While

            myReader.Close()

            ' These keys have the same three-part form as column 1 of DtSubRek1. Only columns 0
            ' and 1 of DtReke are set here.
            mySQL = "select distinct concat(`kd_tbl_rek`,`kd_rek`,`code`) as rek, `name` from `master_rek_sub` order by `kd_tbl_rek`,`kd_rek`,`code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()

                drj2 = DtReke.NewRow

                drj2(0) = IIf(IsDBNull(myReader.Item("rek")), "", myReader.Item("rek"))
                drj2(1) = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))

                DtReke.Rows.Add(drj2)

            End While

            myReader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        mycn.Close()

        Me.Cursor = Cursors.Default
    End Sub

    Public Sub Ptampil5()
        ' The setup view enables tool 1 and disables tool 2.
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        mySQL = "select distinct `rumus_rlkotor`,`rumus_rlusaha`,`rumus_rlpbersih` from master_setup"
        Dim addNew2 As Boolean
        addNew2 = False
        Dim myReader As MySqlDataReader
        Dim strstate As String = ""
        Dim i As Integer = 0
        Dim drj1 As DataRow
        Dim drj2 As DataRow

        ' Both flags start True and become False only when master_setup, or the master_setup1 row
        ' for this branch, returns at least one row. They therefore mark whether each setup record
        ' is still missing.
        boobaru = True
        boobaru1 = True
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()


                ' If several rows come back, each overwrites the text boxes, so the last row's
                ' values remain.
                TBoxLRKotor.Text = IIf(IsDBNull(myReader.Item("rumus_rlkotor")), "", myReader.Item("rumus_rlkotor"))
                TBoxLRUsaha.Text = IIf(IsDBNull(myReader.Item("rumus_rlusaha")), "", myReader.Item("rumus_rlusaha"))
                TBoxLRBersih.Text = IIf(IsDBNull(myReader.Item("rumus_rlpbersih")), "", myReader.Item("rumus_rlpbersih"))

                boobaru = False

            End While

            myReader.Close()
            ' Only the current branch in strgbra is read, and it is passed as a parameter.
            mySQL = "select distinct `rek_lr_thn_berjalan`,`rek_lr_thn_ditahan`,`rek_bank`,`rek_ppn_keluaran`,`kode_rek_equitas`,rek_cash_in_transit from master_setup1 where branch=@branch"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()

                TBoxLRBerjalan.Text = IIf(IsDBNull(myReader.Item("rek_lr_thn_berjalan")), "", myReader.Item("rek_lr_thn_berjalan"))
                TBoxLRDitahan.Text = IIf(IsDBNull(myReader.Item("rek_lr_thn_ditahan")), "", myReader.Item("rek_lr_thn_ditahan"))
                TBoxPPNK.Text = IIf(IsDBNull(myReader.Item("rek_ppn_keluaran")), "", myReader.Item("rek_ppn_keluaran"))
                TBoxBank.Text = IIf(IsDBNull(myReader.Item("rek_bank")), "", myReader.Item("rek_bank"))
                TBoxEquitas.Text = IIf(IsDBNull(myReader.Item("kode_rek_equitas")), "", myReader.Item("kode_rek_equitas"))
                TBoxCiT.Text = IIf(IsDBNull(myReader.Item("rek_cash_in_transit")), "", myReader.Item("rek_cash_in_transit"))
                boobaru1 = False

            End While

            myReader.Close()
            mySQL = "SELECT DISTINCT `product`,`rek_persediaan`,`rek_penjualan`,`rek_hpp` FROM `product_rekening` WHERE `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()

                Dim cr As String = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                ' Quotes in the product code are doubled so the DataTable filter stays valid, e.g.
                ' O'Neil becomes 'O''Neil'. Products that are not in DtPenting are skipped.
                Dim drs() As DataRow = DtPenting.Select("product='" & cr.Replace("'", "''") & "'", "product")
                For Each dr As DataRow In drs
                    dr(1) = IIf(IsDBNull(myReader.Item("rek_persediaan")), "", myReader.Item("rek_persediaan"))
                    dr(2) = IIf(IsDBNull(myReader.Item("rek_penjualan")), "", myReader.Item("rek_penjualan"))
                    dr(3) = IIf(IsDBNull(myReader.Item("rek_hpp")), "", myReader.Item("rek_hpp"))
                    ' Exit For means only the first matching row is updated, and its column 5 is
                    ' reset to 0.
                    dr(5) = 0
                    Exit For
                Next

            End While

            myReader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        mycn.Close()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PSaved1(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim stop1 As Boolean = False
        ' strstat "D" means delete. Any other value saves, and only a save requires the code and
        ' name to be filled.
        If strstat <> "D" Then
            If TBoxTKode.Text.Trim = "" Then
                ErrProv.SetError(TBoxTKode, "Kode tidak boleh kosong")
                stop1 = True
            End If
            If TBoxTNama.Text.Trim = "" Then
                ErrProv.SetError(TBoxTNama, "Nama tidak boleh kosong")
                stop1 = True
            End If
        End If
        ' A delete is refused while boobaru is True. Every early exit restores the cursor set
        ' above.
        If stop1 = True Or (boobaru = True And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The local connection and command shadow the class-level fields, so this save leaves the
        ' mycn, myCommand and mySQL used by the loading routines untouched.
        Dim mycn As New MySqlConnection
        Dim myCommand As New MySqlCommand
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        Dim mySQL As String = ""
        Dim strin As String = ""

        Try
            mycn.Open()

            If strstat = "D" Then
                ' The delete is keyed only by the text in the code box.
                mySQL = "DELETE FROM master_tabel_rek WHERE `code`=@code"

                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@code", TBoxTKode.Text)
                myCommand.ExecuteNonQuery()

            Else

                ' When boobaru is True, a full insert is written. Otherwise an UPDATE lists only
                ' the fields that differ from OldTStrnama, OldTJT and OldTJS.
                If boobaru = True Then
                    mySQL = "INSERT INTO master_tabel_rek(`user_edit`,`grpe`,`code`,`name`,`jenis_rek`,`jenis_sal`)"
                    mySQL = mySQL + " VALUES(@user,@grp,@code,@name,@jenisrek,@jenissal)"
                Else

                    If TBoxTNama.Text <> OldTStrnama Then

                        If mySQL.Trim = "" Then
                            mySQL = "`name`=@name"
                        Else
                            mySQL = mySQL & ",`name`=@name"
                        End If

                    End If
                    If CBoxTJenis1.Text.Trim <> OldTJT Then

                        If mySQL.Trim = "" Then
                            mySQL = "`jenis_rek`=@jenisrek"
                        Else
                            mySQL = mySQL & ",`jenis_rek`=@jenisrek"
                        End If

                    End If

                    If CBoxTJenis2.Text.Trim <> OldTJS Then

                        If mySQL.Trim = "" Then
                            mySQL = "`jenis_sal`=@jenissal"
                        Else
                            mySQL = mySQL & ",`jenis_sal`=@jenissal"
                        End If

                    End If

                    ' If only the name changed, the statement becomes UPDATE master_tabel_rek SET
                    ' `name`=@name,`user_update`=@user,`grpu`=@grp WHERE `code`=@code. If nothing
                    ' changed, mySQL stays empty and no statement runs.
                    If mySQL.Trim <> "" Then
                        mySQL = mySQL & ",`user_update`=@user,`grpu`=@grp"
                        mySQL = "UPDATE master_tabel_rek SET " & mySQL & " WHERE `code`=@code"
                    End If
                End If
                ' All six parameters are added whether or not the chosen statement uses each one.
                If mySQL.Trim <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@code", TBoxTKode.Text)
                    myCommand.Parameters.AddWithValue("@name", TBoxTNama.Text)
                    ' Only the first character of each combo box text is stored, so "Debet" is
                    ' saved as "D".
                    myCommand.Parameters.AddWithValue("@jenisrek", Microsoft.VisualBasic.Left(CBoxTJenis1.Text.Trim, 1))
                    myCommand.Parameters.AddWithValue("@jenissal", Microsoft.VisualBasic.Left(CBoxTJenis2.Text.Trim, 1))
                    myCommand.ExecuteNonQuery()
                End If

            End If
            ' This point is reached after a delete, an insert, an update or no change at all, so
            ' the saved message also appears when nothing was written.
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxTNama.Text + " telah dihapus ")
            Else
                MessageBox.Show(TBoxTNama.Text + " telah disimpan")
            End If

        Catch myerror As Exception
            ' On error the connection is closed and the routine leaves before Pclear, so the
            ' entered values stay on the form.
            MessageBox.Show("Error code: " + myerror.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        mycn.Close()
        Me.Cursor = Cursors.Default
        ' The form is cleared only after an attempt that did not end in an error message.
        Call Pclear()

    End Sub

End Class
