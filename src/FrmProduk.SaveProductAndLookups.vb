' Inserts, edits and deletes product master records and the four product lookup tables in MySQL
' from this form's controls. PSaved works on master_product. PSaved1 works on the lookup table
' picked by the active tab key: 1 is category, 2 merk, 3 jenis, 4 tipe. Both check permission and
' required names, open a connection through NorneMex1.F_con, run one parameterized statement, show
' a message and call Pclear only on success. PParamProduk and PParamKat read the controls
' directly, so the controls must still hold the values being saved when they run.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.Common
Imports System.Drawing.Printing

Partial Public Class FrmProduk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both procedures set this to empty after a successful statement; nothing here reads it.
    ''' </summary>
    Dim strpes As String

#Region "Procedure"

    ''' <summary>
    ''' A strstat of "D" deletes the product; any other value inserts when boobaru is True and
    ''' updates otherwise.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim cekerror As Boolean = False
        ' This stops only when all three rights are zero; one nonzero right lets every operation
        ' through, whichever strstat asks for.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Both required fields are checked before leaving, so an empty code and an empty name are
        ' flagged at the same time.
        If TBoxkode.Text.Trim = "" Then
            ErrProv.SetError(TBoxkode, "Kode tidak boleh kosong")
            cekerror = True
        End If
        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            cekerror = True
        End If

        ' Deleting a record that boobaru marks as new ends here without a message.
        If cekerror = True Or (boobaru = True And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim mycon As New MySqlConnection
        Dim mycom As New MySqlCommand
        Dim strisi As String
        Dim stropr As String
        ' The code is taken as the last ten characters of the combo text, trimmed; shorter text
        ' comes back whole, and an empty box becomes "0" below.
        Dim strkat As String = Microsoft.VisualBasic.Right(Me.CBoxKat.Text, 10).Trim
        Dim strMerk As String = Microsoft.VisualBasic.Right(Me.CBoxMerk.Text, 10).Trim
        Dim strJenis As String = Microsoft.VisualBasic.Right(Me.CBoxJenis.Text, 10).Trim
        Dim strseri As String
        Dim strTipe As String = Microsoft.VisualBasic.Right(Me.CBoxTipe.Text, 10).Trim
        If strkat.Trim = "" Then
            strkat = "0"
        End If
        If strMerk.Trim = "" Then
            strMerk = "0"
        End If
        If strJenis.Trim = "" Then
            strJenis = "0"
        End If
        If strTipe.Trim = "" Then
            strTipe = "0"
        End If
        ' The default is "0". If both radio buttons were checked, RBtn2 would win because it is
        ' tested last.
        strseri = "0"
        If RBtn1.Checked = True Then
            strseri = "0"
        End If
        If RBtn2.Checked = True Then
            strseri = "1"
        End If

        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        strisi = ""
        Try
            mycon.Open()
            If strstat = "D" Then
                ' Invoices of every branch are counted, because the DELETE below removes the
                ' product by code alone.
                stropr = "select distinct count(`trno`) as jlh from `trdinvfa` where `product`=@kode order by `trno`"
                ' Only @kode appears in the count query.
                myCommand = New MySqlCommand(stropr, mycon)
                myCommand.Parameters.AddWithValue("@kode", TBoxkode.Text)
                myCommand.Parameters.AddWithValue("@branch", strgbra)

                Dim ds As MySqlDataReader
                ds = myCommand.ExecuteReader()
                Dim temp As Integer = 0
                ' The count query returns a single row; a DBNull count is read as 0.
                While ds.Read
                    temp = IIf(IsDBNull(ds("jlh")), "0", ds("jlh"))
                End While
                ds.Close()

                ' Any invoice that references this code blocks the delete. The connection is
                ' closed here because Exit Sub skips the close at the end.
                If temp > 0 Then
                    ErrProv.SetError(TBoxkode, " Kode Product ini sudah ada Invoice, tidak bisa dihapus")
                    mycon.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                strisi = "DELETE FROM master_product WHERE `product`=@kode"
                mycom = New MySqlCommand(strisi, mycon)
                mycom.Parameters.AddWithValue("@kode", TBoxkode.Text)
                mycom.ExecuteNonQuery()
            Else
                ' The INSERT text is only built here; it runs in the shared block after the Else.
                If boobaru = True Then
                    strisi = "INSERT INTO master_product(`user_edit`,`grpe`,`product`,`desc`,`category`,`merk`,`jenis`,`tipe`,`seri`)" & _
                       " VALUES(@user,@grp,@kode,@nama,@kat,@merk,@jenis,@tipe,@seri)"
                Else
                    ' Each column joins the SET list only when it differs from its Old field. For
                    ' example, changing only the name and merk gives "UPDATE master_product SET
                    ' `desc`=@nama,`merk`=@merk,`user_update`=@user,`grpu`=@grp WHERE
                    ' `product`=@kode".
                    If Not TBoxNama.Text = OldStrNama Then
                        If strisi.Trim = "" Then
                            strisi = "`desc`=@nama"
                        Else
                            strisi = strisi & ",`desc`=@nama"
                        End If
                    End If
                    If Not strkat = OldStrKat Then
                        If strisi.Trim = "" Then
                            strisi = "`category`=@kat"
                        Else
                            strisi = strisi & ",`category`=@kat"
                        End If
                    End If
                    If Not strMerk = OldStrMerk Then
                        If strisi.Trim = "" Then
                            strisi = "`merk`=@merk"
                        Else
                            strisi = strisi & ",`merk`=@merk"
                        End If
                    End If
                    If Not strJenis = OldStrJenis Then
                        If strisi.Trim = "" Then
                            strisi = "`jenis`=@jenis"
                        Else
                            strisi = strisi & ",`jenis`=@jenis"
                        End If
                    End If
                    If Not strTipe = OldStrTipe Then
                        If strisi.Trim = "" Then
                            strisi = "`tipe`=@tipe"
                        Else
                            strisi = strisi & ",`tipe`=@tipe"
                        End If
                    End If
                    If Not strseri = OldStrSeri Then
                        If strisi.Trim = "" Then
                            strisi = "`seri`=@seri"
                        Else
                            strisi = strisi & ",`seri`=@seri"
                        End If
                    End If
                    ' With no changed column no statement runs, yet the success message still
                    ' shows and the form is cleared.
                    If Not strisi.Trim = "" Then
                        strisi = strisi & ",`user_update`=@user,`grpu`=@grp"
                        strisi = "UPDATE master_product SET " & strisi & " WHERE `product`=@kode"
                    End If

                    If Not strisi.Trim = "" Then
                        mycom = New MySqlCommand(strisi, mycon)
                        ' All nine parameters are added even when the UPDATE names only some of
                        ' them.
                        PParamProduk(mycom, strkat, strMerk, strJenis, strTipe, strseri)
                        mycom.ExecuteNonQuery()
                    End If
                    ' This is cleared so the shared execute below does not run the UPDATE a second
                    ' time.
                    strisi = ""
                End If
                ' Only the INSERT built above reaches this point with text.
                If Not strisi.Trim = "" Then
                    mycom = New MySqlCommand(strisi, mycon)
                    PParamProduk(mycom, strkat, strMerk, strJenis, strTipe, strseri)
                    mycom.ExecuteNonQuery()
                End If
            End If
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama.Text & " telah disimpan")
            End If
        Catch myerror As Exception
            ' Any exception, including one from mycon.Open, is shown, and the method returns
            ' without Pclear.
            MessageBox.Show("Error code: " & myerror.Message)
            mycon.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        ' Reached only after a successful save; a failed one keeps the input.
        mycon.Close()
        Me.Cursor = Cursors.Default
        Pclear()
    End Sub

    Private Sub PParamProduk(ByVal cmd As MySqlCommand, ByVal strkat As String, ByVal strMerk As String, ByVal strJenis As String, ByVal strTipe As String, ByVal strseri As String)
        cmd.Parameters.AddWithValue("@user", strusr)
        cmd.Parameters.AddWithValue("@grp", strgrp)
        cmd.Parameters.AddWithValue("@kode", TBoxkode.Text)
        cmd.Parameters.AddWithValue("@nama", TBoxNama.Text)
        cmd.Parameters.AddWithValue("@kat", strkat)
        cmd.Parameters.AddWithValue("@merk", strMerk)
        cmd.Parameters.AddWithValue("@jenis", strJenis)
        cmd.Parameters.AddWithValue("@tipe", strTipe)
        cmd.Parameters.AddWithValue("@seri", strseri)
    End Sub

    ''' <summary>
    ''' Same flow as PSaved, applied to the lookup table of the active tab. strstat "D" deletes;
    ''' otherwise boobaru picks INSERT or UPDATE.
    ''' </summary>
    Private Sub PSaved1(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim cekerror As Boolean = False
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' And binds tighter than Or in VB, so each empty-name test is paired with its own tab key.
        ' Only the active tab's name box is required.
        If TBoxKNama.Text.Trim = "" And TabCtrl.ActiveTab.Key = 1 Or TBoxMNama.Text.Trim = "" And TabCtrl.ActiveTab.Key = 2 Or TBoxJNama.Text.Trim = "" And TabCtrl.ActiveTab.Key = 3 Or TBoxTNama.Text.Trim = "" And TabCtrl.ActiveTab.Key = 4 Then
            ' A tab key other than 1, 2 or 3 falls through to TBoxTNama.
            ErrProv.SetError(IIf(TabCtrl.ActiveTab.Key = 1, TBoxKNama, IIf(TabCtrl.ActiveTab.Key = 2, TBoxMNama, IIf(TabCtrl.ActiveTab.Key = 3, TBoxJNama, TBoxTNama))), "Nama tidak boleh kosong")
            cekerror = True
        End If


        If cekerror = True Or (boobaru = True And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim mycon As New MySqlConnection
        Dim mycom As New MySqlCommand
        Dim strisi As String
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        strisi = ""
        Try
            mycon.Open()
            ' A tab key outside 1 to 4 leaves strisi empty, so nothing is deleted, but the success
            ' message below still shows.
            If strstat = "D" Then

                Select Case TabCtrl.ActiveTab.Key
                    Case 1
                        strisi = "DELETE FROM `master_product_category` WHERE `code`=@kode"
                    Case 2
                        strisi = "DELETE FROM `master_product_merk` WHERE `code`=@kode"
                    Case 3
                        strisi = "DELETE FROM `master_product_jenis` WHERE `code`=@kode"
                    Case 4
                        strisi = "DELETE FROM `master_product_tipe` WHERE `code`=@kode"
                End Select

                If Not strisi.Trim = "" Then
                    mycom = New MySqlCommand(strisi, mycon)
                    PParamKat(mycom)
                    mycom.ExecuteNonQuery()
                End If
            Else
                ' The insert writes only the name and the audit user and group; no `code` value is
                ' supplied here.
                If boobaru = True Then
                    Select Case TabCtrl.ActiveTab.Key
                        Case 1
                            strisi = "INSERT INTO `master_product_category`(`user_edit`,`grpe`,`name`)" &
                           " VALUES(@user,@grp,@nama)"
                        Case 2
                            strisi = "INSERT INTO `master_product_merk`(`user_edit`,`grpe`,`name`)" &
                           " VALUES(@user,@grp,@nama)"
                        Case 3
                            strisi = "INSERT INTO `master_product_jenis`(`user_edit`,`grpe`,`name`)" &
                           " VALUES(@user,@grp,@nama)"
                        Case 4
                            strisi = "INSERT INTO `master_product_tipe`(`user_edit`,`grpe`,`name`)" &
                           " VALUES(@user,@grp,@nama)"
                    End Select
                Else
                    ' For lookups only the name can change, compared with the Old name field of
                    ' the active tab.
                    If (TabCtrl.ActiveTab.Key = 1 And Not TBoxKNama.Text = OldStrKNama) Or (TabCtrl.ActiveTab.Key = 2 And Not TBoxMNama.Text = OldStrMNama) _
                        Or (TabCtrl.ActiveTab.Key = 3 And Not TBoxJNama.Text = OldStrJNama) Or (TabCtrl.ActiveTab.Key = 4 And Not TBoxTNama.Text = OldStrTNama) Then
                        strisi = "`name`=@nama"
                    End If

                    If Not strisi.Trim = "" Then
                        If TabCtrl.ActiveTab.Key > 0 And TabCtrl.ActiveTab.Key < 5 Then
                            strisi = strisi & ",`user_update`=@user,`grpu`=@grp"

                        End If
                        ' With a key outside 1 to 4 the Select leaves strisi as a bare SET
                        ' fragment, which the shared execute below would run as given.
                        Select Case TabCtrl.ActiveTab.Key
                            Case 1
                                strisi = "UPDATE `master_product_category` SET " & strisi & " WHERE `code`=@kode"
                            Case 2
                                strisi = "UPDATE `master_product_merk` SET " & strisi & " WHERE `code`=@kode"
                            Case 3
                                strisi = "UPDATE `master_product_jenis` SET " & strisi & " WHERE `code`=@kode"
                            Case 4
                                strisi = "UPDATE `master_product_tipe` SET " & strisi & " WHERE `code`=@kode"
                        End Select
                    End If
                End If
                ' This runs for both the INSERT and the UPDATE; an unchanged name leaves strisi
                ' empty and skips it.
                If Not strisi.Trim = "" Then
                    mycom = New MySqlCommand(strisi, mycon)
                    PParamKat(mycom)
                    mycom.ExecuteNonQuery()
                End If
            End If
            strpes = ""
            If strstat = "D" Then
                ' The message names the record using the same tab-key choice as the parameters.
                MessageBox.Show(IIf(TabCtrl.ActiveTab.Key = 1, TBoxKNama.Text, IIf(TabCtrl.ActiveTab.Key = 2, TBoxMNama.Text, IIf(TabCtrl.ActiveTab.Key = 3, TBoxJNama.Text, TBoxTNama.Text))) & " telah dihapus ")
            Else
                MessageBox.Show(IIf(TabCtrl.ActiveTab.Key = 1, TBoxKNama.Text, IIf(TabCtrl.ActiveTab.Key = 2, TBoxMNama.Text, IIf(TabCtrl.ActiveTab.Key = 3, TBoxJNama.Text, TBoxTNama.Text))) & " telah disimpan")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycon.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        ' Reached only when no exception was raised, so Pclear clears the input only after
        ' success.
        mycon.Close()
        Me.Cursor = Cursors.Default
        Pclear()
    End Sub

    Private Sub PParamKat(ByVal cmd As MySqlCommand)
        cmd.Parameters.AddWithValue("@user", strusr)
        cmd.Parameters.AddWithValue("@grp", strgrp)
        cmd.Parameters.AddWithValue("@nama", IIf(TabCtrl.ActiveTab.Key = 1, TBoxKNama.Text, IIf(TabCtrl.ActiveTab.Key = 2, TBoxMNama.Text, IIf(TabCtrl.ActiveTab.Key = 3, TBoxJNama.Text, TBoxTNama.Text))))
        cmd.Parameters.AddWithValue("@kode", IIf(TabCtrl.ActiveTab.Key = 1, LblKKode.Text, IIf(TabCtrl.ActiveTab.Key = 2, LblMKode.Text, IIf(TabCtrl.ActiveTab.Key = 3, LblJKode.Text, LblTKode.Text))))
    End Sub


#End Region

End Class
