' Maintains the supplier master for the current branch. The form lists suppliers in a grid and
' loads one into the edit boxes when a grid row is activated, or when a code is typed and Enter is
' pressed. The toolbar then inserts, updates or deletes that supplier. Load fills the category and
' bank lists, and every entry ends with a code that later reads take back out of the last ten
' characters. The flag boobaru and the Old* fields are shared state: ptampil2 sets them from the
' database, the key handlers compare against them to enable Save, and PSaved uses them to choose
' between an INSERT and a column-by-column UPDATE.
Imports MySql.Data.MySqlClient
Public Class FrmSupplier
    ''' <summary>
    ''' F_con on this instance builds every connection the form opens, and each database method
    ''' opens and closes its own.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' True while the boxes describe a supplier that is not yet stored (after Load, Pclear or New),
    ''' and False once ptampil2 has read an existing row. It decides INSERT versus UPDATE in PSaved,
    ''' whether the code box may be edited, and which right, intCreate or intEdit, unlocks Save.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' Used only by Load; the other methods declare local connections.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL, strpes As String
    ''' <summary>
    ''' Shared by Load and the delete checks in PSaved; Ptampil and ptampil2 declare their own
    ''' command objects.
    ''' </summary>
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' These hold the values last read by ptampil2, or blanks after a reset. Key handlers compare
    ''' the boxes against them to enable Save, and PSaved puts a column into the UPDATE only when
    ''' its box differs. OldStrbank and OldStrKat hold bare codes, with "0" for a NULL, which
    ''' matches what PSaved stores when nothing is selected.
    ''' </summary>
    Dim Oldstrkode As String
    Dim OldstrNama As String
    Dim Oldstralamat As String
    Dim OldStrKota As String
    Dim OldStrPos As String
    Dim OldStrTlp As String
    Dim OldStrFax As String
    Dim OldStrWeb As String
    Dim OldStrEmail As String
    Dim OldStrPerson As String
    Dim OldStrbank As String
    Dim OldStrRek As String
    Dim OldStrKat As String

    Private Sub FrmSupplier_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Each time the form is activated, focus returns to the code box so that a code can be
        ' typed and looked up with Enter.
        TBoxKode.Focus()
    End Sub

    Private Sub FrmSupplier_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        ' Rights are read again whenever the form gets focus, and the toolbar is reset from the
        ' current intPreview and intPrint values. Delete is switched off here, and only ptampil2
        ' turns it back on.
        EMCorpuser1.F_frmrights(strgrp, "nsupplier")

        ''controlling toolbar
        TBarM.Tools(2).SharedProps.Enabled = False

        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmSupplier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "nsupplier")
        ' The empty form counts as a new supplier until a row is loaded.
        boobaru = True
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            ' Categories are read without a branch filter, while the bank query below is limited
            ' to the current branch in strgbra.
            mySQL = "select name, code from master_category_supplier order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            Dim myRead As MySqlDataReader

            myRead = myCommand.ExecuteReader

            Dim Xkode, Xnama As String

            While myRead.Read
                Xkode = IIf(IsDBNull(myRead("code")) = True, "", myRead("code"))
                Xnama = IIf(IsDBNull(myRead("name")) = True, "", myRead("name"))

                ' Each entry is the name, then twenty spaces, then the code. Readers recover the
                ' code as the last ten characters, trimmed. For name Alpha and code 12, the item
                ' ends in eight spaces and 12, so Right(...,10).Trim gives 12. Codes of up to ten
                ' characters come back whole whatever the name's length.
                CBoxKat.Items.Add(Xnama & Space(20) & Xkode)
            End While
            myRead.Close()

            mySQL = "select name, code from master_bank where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            myRead = myCommand.ExecuteReader

            While myRead.Read
                Xkode = IIf(IsDBNull(myRead("code")) = True, "", myRead("code"))
                Xnama = IIf(IsDBNull(myRead("name")) = True, "", myRead("name"))

                ' This uses the same name, spaces, code layout as the category list, so the same
                ' ten-character extraction finds the bank code.
                CBoxBank.Items.Add(Xnama & Space(20) & Xkode)
            End While
            myRead.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()

        ' New is enabled only with the create right. The grid is filled last, after both lists
        ' exist, so a later row activation can match the stored bank and category codes against
        ' list entries.
        If intCreate = 1 Then BtnUNew.Enabled = True
        ErrProv.Clear()
        ''controlling toolbar
        TBarM.Tools(2).SharedProps.Enabled = False

        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        Ptampil()
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tool 0 clears and reloads, 1 saves, 2 deletes and 4 closes. Tool 3 has no action here;
        ' Load and GotFocus only set whether it is enabled. Ptampil runs after a clear, save or
        ' delete whether or not the save went through, so the grid is reread from the database.
        Select Case e.Tool.Index
            Case 0
                Pclear()
                Ptampil()
            Case 1
                PSaved("")
                Ptampil()
            Case 2
                PSaved("D")
                Ptampil()
            Case 4
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Resets the form to an empty new-supplier state with Save and Delete both off. Unlike BtnUNew
    ''' it leaves the code box enabled, so the user can type an existing code and press Enter to
    ''' load it. PSaved also calls it at its end.
    ''' </summary>
    Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False '' save
        TBarM.Tools(2).SharedProps.Enabled = False '' delete

        ErrProv.Clear()
        boobaru = True

        TBoxKode.Text = ""
        TBoxNama.Text = ""
        TBoxalamat.Text = ""
        TBoxPerson.Text = ""

        TBoxKota.Text = ""
        TBoxPos.Text = ""
        TBoxTlp.Text = ""
        TBoxFax.Text = ""
        TBoxWeb.Text = ""
        TBoxEmail.Text = ""
        CBoxBank.Text = ""
        CBoxKat.Text = ""
        TBoxRek.Text = ""

        Oldstrkode = ""
        OldstrNama = ""
        Oldstralamat = ""
        OldStrKota = ""
        OldStrPos = ""
        OldStrTlp = ""
        OldStrFax = ""
        OldStrWeb = ""
        OldStrEmail = ""
        OldStrbank = ""
        OldStrKat = ""
        OldStrPerson = ""
        OldStrKat = ""

        TBoxKode.Enabled = True
        TBoxKode.Focus()
    End Sub

    Private Sub BtnUNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNew.Click
        ' Prepares a new entry. The code box is disabled because PSaved generates the code, and
        ' Save is enabled at once so that the entry can be stored as soon as a name is typed.
        boobaru = True
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        TBoxalamat.Text = ""
        TBoxPerson.Text = ""

        TBoxKota.Text = ""
        TBoxPos.Text = ""
        TBoxTlp.Text = ""
        TBoxFax.Text = ""
        TBoxWeb.Text = ""
        TBoxEmail.Text = ""
        CBoxBank.Text = ""
        CBoxKat.Text = ""
        TBoxRek.Text = ""

        Oldstrkode = ""
        OldstrNama = ""
        Oldstralamat = ""
        OldStrKota = ""
        OldStrPos = ""
        OldStrTlp = ""
        OldStrFax = ""
        OldStrWeb = ""
        OldStrEmail = ""
        OldStrbank = ""
        OldStrKat = ""
        OldStrPerson = ""
        OldStrKat = ""

        TBoxKode.Enabled = False
        TBarM.Tools(1).SharedProps.Enabled = True '' save
        TBarM.Tools(2).SharedProps.Enabled = False '' delete

        ErrProv.Clear()
        TBoxNama.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds DTSup from master_supplier for the current branch, then stripes the grid. Column 0
    ''' is a running number that counts rows in reader order, starting at 1.
    ''' </summary>
    Sub Ptampil()
        Me.Cursor = Cursors.WaitCursor
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim n As Integer
        Dim myCon As New MySqlConnection
        myCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' Clearing first means a failed query leaves an empty list rather than stale rows.
        DTSup.Rows.Clear()

        Try
            myCon.Open()

            Dim mySQL = "SELECT DISTINCT `code`,`name`,`person`,`phone`,`fax` FROM `master_supplier` where `branch`=@branch"


            Dim myCommand As New MySqlCommand(mySQL, myCon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myRead As MySqlDataReader = myCommand.ExecuteReader
            Dim baris As DataRow
            Dim no As Integer = 0

            While myRead.Read

                baris = DTSup.NewRow

                no = no + 1

                baris(0) = no
                baris(1) = IIf(IsDBNull(myRead("code")) = True, "", myRead("code"))
                baris(2) = IIf(IsDBNull(myRead("name")) = True, "", myRead("name"))
                baris(3) = IIf(IsDBNull(myRead("person")) = True, "", myRead("person"))
                baris(4) = IIf(IsDBNull(myRead("phone")) = True, "", myRead("phone"))
                baris(5) = IIf(IsDBNull(myRead("fax")) = True, "", myRead("fax"))

                DTSup.Rows.Add(baris)

            End While
            myRead.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        myCon.Close()

        ' Runs after the reader is closed, so it paints the rows now present in GrdSup. n is 1 for
        ' the first row, so rows 1, 3 and 5 get the khaki background, and even rows keep their
        ' default appearance.
        For Each row In GrdSup.Rows
            n = n + 1
            If n Mod 2 = 1 Then
                row.CellAppearance.BackColor = Color.Khaki
                row.CellAppearance.BackColor2 = Color.White
                row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default

            End If
        Next
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' A strstat of "D" deletes the loaded supplier, and any other value saves it. The order is:
    ''' rights check, required-field check, code generation for a new supplier, then either the
    ''' delete path with its usage checks or the INSERT/UPDATE path, and finally a message and a
    ''' reset through kluar.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim flaging As Boolean = False

        ' Stops only when the user holds none of the create, edit or delete rights. Holding any
        ' one of them lets every path below proceed.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Exit Sub
        End If
        '' error 
        If TBoxKode.Text.Trim = "" And boobaru = False Then ErrProv.SetError(TBoxKode, "Kode tidak boleh kosong") : flaging = True
        If TBoxNama.Text.Trim = "" Then ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong") : flaging = True

        ' A delete on a form that holds no loaded supplier ends here without a message.
        If flaging = True Or (boobaru = True And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim intcek As Integer
        Dim mycomm As New MySqlConnection
        Dim MyCommand1 As New MySqlCommand, strsql As String

        ' Takes the code part of the combo text the same way ptampil2 and the key handlers do. It
        ' stores 0 when nothing is selected, so an empty bank on a supplier loaded with a NULL
        ' bank (OldStrbank "0") counts as unchanged.
        Dim strbank As String = Strings.Right(CBoxBank.Text, 10).Trim
        If strbank.Trim = "" Then strbank = "0"
        Dim strkat As String = Strings.Right(CBoxKat.Text, 10).Trim
        If strkat.Trim = "" Then strkat = "0"


        mycomm = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        strsql = ""
        Try
            mycomm.Open()
            If boobaru = True Then
                ''generate code
                intcek = NorneMexTra1.F_Generate(strgbra, "SUP")
                ' A zero from F_Generate is treated as no running number being set up for this
                ' branch and the SUP prefix, and the save stops before any write.
                If intcek = 0 Then MessageBox.Show("Master Running Number belum dikonfiguransi") : mycomm.Close() : Me.Cursor = Cursors.Default : Exit Sub
                ' Pads to five digits: 7 becomes 00007, and 12345 stays 12345.
                TBoxKode.Text = Microsoft.VisualBasic.Right("0000" + intcek.ToString.Trim, 5)
            End If

            ' A supplier can be deleted only if no record uses its code. trhpofa and trhposfa are
            ' checked by cd_sup, then trhinvfa rows with type_sales 2 are checked by cd_sales.
            ' Each later table is queried only while the count so far is still zero.
            If strstat = "D" Then '' cek apakah ada kode sudah dipakai di transaksi
                strsql = "select distinct count(`trno`) as jlh from `trhpofa` where `cd_sup`=@code and `branch`=@branch order by `trno`"
                myCommand = New MySqlCommand(strsql, mycomm)
                myCommand.Parameters.AddWithValue("@code", TBoxKode.Text.Trim)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                Dim myRead As MySqlDataReader = myCommand.ExecuteReader
                Dim xInt As Integer = 0

                While myRead.Read
                    xInt = IIf(IsDBNull(myRead("jlh")) = True, "0", myRead("jlh"))
                End While
                myRead.Close()

                If xInt = 0 Then
                    strsql = "select distinct count(`trno`) as jlh from `trhposfa` where `cd_sup`=@code and `branch`=@branch order by `trno`"
                    myCommand = New MySqlCommand(strsql, mycomm)
                    myCommand.Parameters.AddWithValue("@code", TBoxKode.Text.Trim)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myRead = myCommand.ExecuteReader
                    xInt = 0

                    While myRead.Read
                        xInt = IIf(IsDBNull(myRead("jlh")) = True, "0", myRead("jlh"))
                    End While
                    myRead.Close()
                End If
                If xInt = 0 Then
                    strsql = "select distinct count(`trno`) as jlh from `trhinvfa` where `type_sales`='2' and `cd_sales`=@code and `branch`=@branch order by `trno`"
                    myCommand = New MySqlCommand(strsql, mycomm)
                    myCommand.Parameters.AddWithValue("@code", TBoxKode.Text.Trim)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myRead = myCommand.ExecuteReader
                    xInt = 0

                    While myRead.Read
                        xInt = IIf(IsDBNull(myRead("jlh")) = True, "0", myRead("jlh"))
                    End While
                    myRead.Close()
                End If

                ' Any usage found blocks the delete, flags the code box and leaves the boxes as
                ' they were.
                If xInt > 0 Then ErrProv.SetError(TBoxKode, " Kode Supplier ini sudah ada Invoice, tidak bisa dihapus") : mycomm.Close() : Exit Sub

                ' The delete is limited to the current branch, so a supplier with the same code in
                ' another branch is untouched.
                strsql = "DELETE FROM master_supplier WHERE `code`=@code and branch=@branch"

                MyCommand1 = New MySqlCommand(strsql, mycomm)
                MyCommand1.Parameters.AddWithValue("@code", TBoxKode.Text)
                MyCommand1.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                MyCommand1.ExecuteNonQuery()
            Else

                If boobaru = True Then
                    ' An INSERT writes every column from the boxes, with user_edit and grpe taken
                    ' from the current user and group.
                    strsql = "INSERT INTO master_supplier(`user_edit`,`grpe`,`branch`,`code`,`name`,`addr`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`person`,`bank`,`bank_rek`,`category`)"
                    strsql = strsql & " VALUES(@usr,@grp,@branch,@code,@name,@addr,@city,@zip"
                    strsql = strsql & ",@phone,@fax,@website,@email,@person,@bank,@rek,@category)"
                Else
                    ' For an existing supplier, each changed field appends its assignment, with a
                    ' comma only after the first. For example, changing only the name and city
                    ' builds UPDATE master_supplier SET
                    ' `name`=@name,`city`=@city,`user_update`=@usr,`grpu`=@grp WHERE `code`=@code
                    ' and branch=@branch.
                    If TBoxNama.Text <> OldstrNama Then
                        If strsql.Trim = "" Then
                            strsql = "`name`=@name"
                        Else
                            strsql = strsql + ",`name`=@name"
                        End If
                    End If
                    If TBoxPerson.Text <> OldStrPerson Then
                        If strsql.Trim = "" Then
                            strsql = "`person`=@person"
                        Else
                            strsql = strsql + ",`person`=@person"
                        End If
                    End If

                    ' Bank and category compare the extracted codes, not the combo text, against
                    ' the codes ptampil2 stored.
                    If strbank <> OldStrbank Then
                        If strsql.Trim = "" Then
                            strsql = "`bank`=@bank"
                        Else
                            strsql = strsql + ",`bank`=@bank"
                        End If
                    End If
                    If TBoxRek.Text <> OldStrRek Then
                        If strsql.Trim = "" Then
                            strsql = "`bank_rek`=@rek"
                        Else
                            strsql = strsql + ",`bank_rek`=@rek"
                        End If
                    End If
                    If strkat <> OldStrKat Then
                        If strsql.Trim = "" Then
                            strsql = "`category`=@category"
                        Else
                            strsql = strsql + ",`category`=@category"
                        End If
                    End If
                    If TBoxalamat.Text <> Oldstralamat Then
                        If strsql.Trim = "" Then
                            strsql = "`addr`=@addr"
                        Else
                            strsql = strsql + ",`addr`=@addr"
                        End If
                    End If
                    If TBoxKota.Text <> OldStrKota Then
                        If strsql.Trim = "" Then
                            strsql = "`city`=@city"
                        Else
                            strsql = strsql + ",`city`=@city"
                        End If
                    End If
                    If TBoxPos.Text <> OldStrPos Then
                        If strsql.Trim = "" Then
                            strsql = "`zip`=@zip"
                        Else
                            strsql = strsql + ",`zip`=@zip"
                        End If
                    End If
                    If TBoxTlp.Text <> OldStrTlp Then
                        If strsql.Trim = "" Then
                            strsql = "`phone`=@phone"
                        Else
                            strsql = strsql + ",`phone`=@phone"
                        End If
                    End If
                    If TBoxFax.Text <> OldStrFax Then
                        If strsql.Trim = "" Then
                            strsql = "`fax`=@fax"
                        Else
                            strsql = strsql + ",`fax`=@fax"
                        End If
                    End If
                    If TBoxWeb.Text <> OldStrWeb Then
                        If strsql.Trim = "" Then
                            strsql = "`website`=@website"
                        Else
                            strsql = strsql + ",`website`=@website"
                        End If
                    End If
                    If TBoxEmail.Text <> OldStrEmail Then
                        If strsql.Trim = "" Then
                            strsql = "`email`=@email"
                        Else
                            strsql = strsql + ",`email`=@email"
                        End If
                    End If

                    ' When nothing differs, strsql stays empty and no statement runs, yet the
                    ' saved message below is still shown.
                    If strsql.Trim <> "" Then
                        strsql = strsql + ",`user_update`=@usr,`grpu`=@grp"
                        strsql = "UPDATE master_supplier SET " + strsql + " WHERE `code`=@code and branch=@branch"
                    End If
                End If

                ' Every parameter is bound whichever statement was built, so the INSERT and any
                ' partial UPDATE find the names they refer to.
                If strsql.Trim <> "" Then
                    MyCommand1 = New MySqlCommand(strsql, mycomm)
                    MyCommand1.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                    MyCommand1.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    MyCommand1.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    MyCommand1.Parameters.AddWithValue("@code", TBoxKode.Text)
                    MyCommand1.Parameters.AddWithValue("@name", TBoxNama.Text)
                    MyCommand1.Parameters.AddWithValue("@addr", TBoxalamat.Text)
                    MyCommand1.Parameters.AddWithValue("@city", TBoxKota.Text)
                    MyCommand1.Parameters.AddWithValue("@zip", TBoxPos.Text)
                    MyCommand1.Parameters.AddWithValue("@phone", TBoxTlp.Text)
                    MyCommand1.Parameters.AddWithValue("@fax", TBoxFax.Text)
                    MyCommand1.Parameters.AddWithValue("@website", TBoxWeb.Text)
                    MyCommand1.Parameters.AddWithValue("@email", TBoxEmail.Text)
                    MyCommand1.Parameters.AddWithValue("@person", TBoxPerson.Text)
                    MyCommand1.Parameters.AddWithValue("@bank", strbank)
                    MyCommand1.Parameters.AddWithValue("@rek", TBoxRek.Text)
                    MyCommand1.Parameters.AddWithValue("@category", strkat)
                    MyCommand1.ExecuteNonQuery()
                End If

            End If

            strpes = ""
            ' A delete shows its own message and the GoTo skips the saved message; both routes
            ' then reach kluar.
            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text & " telah dihapus ") : GoTo kluar
            End If

            MessageBox.Show(TBoxNama.Text & " telah disimpan")
        Catch myerror As Exception
            ' On an exception the boxes are kept as typed, so the user can correct them and save
            ' again.
            MessageBox.Show("Error code: " & myerror.Message)
            mycomm.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

' Reached after success and after a delete; a caught exception keeps the input. The
' connection is closed and the form is reset to a blank new supplier.
kluar:
        mycomm.Close()
        Me.Cursor = Cursors.Default
        Pclear()
    End Sub

    Private Sub Grdsup_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdSup.AfterRowActivate
        ' Loads the supplier whose code is in column 1 of the activated row; rows with an empty
        ' code are ignored.
        If GrdSup.ActiveRow.Cells(1).Text <> "" Then
            ptampil2(GrdSup.ActiveRow.Cells(1).Text)
        End If
    End Sub

    ''' <summary>
    ''' Reads one supplier by code and branch into the boxes and records every loaded value in the
    ''' Old* fields, which later change detection and the UPDATE builder compare against. Save and
    ''' Delete are switched off first. If no row matches, the boxes keep their earlier contents and
    ''' boobaru is unchanged.
    ''' </summary>
    Sub ptampil2(ByVal strkey As String)
        Dim myCon As New MySqlConnection
        myCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        TBarM.Tools(1).SharedProps.Enabled = False '' save
        TBarM.Tools(2).SharedProps.Enabled = False '' delete
        TBoxKode.Enabled = True

        Try
            myCon.Open()
            Dim mysQl As String
            mysQl = "SELECT `name`,`addr`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`person`,`bank`,`bank_rek`,`category` FROM `master_supplier` WHERE `code`=@code and `branch`=@branch"

            Dim myCommand As New MySqlCommand(mysQl, myCon)
            myCommand.Parameters.AddWithValue("@code", strkey)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim myRead = myCommand.ExecuteReader

            Dim sm, i As Int16

            While myRead.Read
                ' Oldstrkode is set before TBoxKode.Text is assigned, so TBoxKode_TextChanged sees
                ' the new text as unchanged and does not revert it.
                Oldstrkode = strkey

                TBoxNama.Text = IIf(IsDBNull(myRead("name")) = True, "", myRead("name"))
                TBoxalamat.Text = IIf(IsDBNull(myRead("addr")) = True, "", myRead("addr"))
                TBoxKota.Text = IIf(IsDBNull(myRead("city")) = True, "", myRead("city"))
                TBoxPos.Text = IIf(IsDBNull(myRead("zip")) = True, "", myRead("zip"))
                TBoxTlp.Text = IIf(IsDBNull(myRead("phone")) = True, "", myRead("phone"))
                TBoxFax.Text = IIf(IsDBNull(myRead("fax")) = True, "", myRead("fax"))
                TBoxWeb.Text = IIf(IsDBNull(myRead("website")) = True, "", myRead("website"))
                TBoxEmail.Text = IIf(IsDBNull(myRead("email")) = True, "", myRead("email"))
                TBoxPerson.Text = IIf(IsDBNull(myRead("person")) = True, "", myRead("person"))
                ' Bank and category keep the raw codes, with 0 for NULL, matching what PSaved
                ' writes when nothing is selected.
                OldStrbank = IIf(IsDBNull(myRead("bank")) = True, "0", myRead("bank"))
                OldStrKat = IIf(IsDBNull(myRead("category")) = True, "0", myRead("category"))
                TBoxRek.Text = IIf(IsDBNull(myRead("bank_rek")) = True, "", myRead("bank_rek"))

                TBoxKode.Text = Oldstrkode
                OldstrNama = TBoxNama.Text
                OldStrPerson = TBoxPerson.Text
                Oldstralamat = TBoxalamat.Text
                OldStrKota = TBoxKota.Text
                OldStrPos = TBoxPos.Text
                OldStrTlp = TBoxTlp.Text
                OldStrFax = TBoxFax.Text
                OldStrWeb = TBoxWeb.Text
                OldStrEmail = TBoxEmail.Text
                OldStrRek = TBoxRek.Text
                '' find bank
                CBoxBank.Text = ""
                ' Looks for the list entry whose last ten characters, trimmed, equal the stored
                ' code. When none matches, the combo box stays empty.
                If CBoxBank.Items.Count > 0 Then
                    Dim x As Integer = 0
                    For i = x To (CBoxBank.Items.Count - 1)
                        If Microsoft.VisualBasic.Strings.Right(CBoxBank.Items(i), 10).Trim = OldStrbank Then
                            CBoxBank.Text = CBoxBank.Items(i)
                            Exit For
                        End If
                    Next
                End If
                '' Find KAT
                CBoxKat.Text = ""
                If CBoxKat.Items.Count > 0 Then
                    Dim x As Integer = 0
                    For sm = x To (CBoxKat.Items.Count - 1)
                        If Microsoft.VisualBasic.Strings.Right(CBoxKat.Items(sm), 10).Trim = OldStrKat Then
                            CBoxKat.Text = CBoxKat.Items(sm)
                            Exit For
                        End If
                    Next
                End If

                TBarM.Tools(1).SharedProps.Enabled = False '' save

                ' From here on the form edits an existing supplier: TBoxKode_TextChanged locks the
                ' code, and Save needs the edit right.
                boobaru = False

                ' Delete is offered only with the delete right, and this is the only place that
                ' enables it.
                If intDelete = 1 Then TBarM.Tools(2).SharedProps.Enabled = True  '' delete
            End While
            myRead.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        myCon.Close()
    End Sub

    Private Sub TBoxKode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode.KeyUp
        ' Enter looks up the typed code. Typing a code is possible only while boobaru is True,
        ' because TextChanged reverts any edit to a loaded code.
        If e.KeyCode = Keys.Enter Then
            ptampil2(TBoxKode.Text)
            TBoxNama.Focus()
        End If
    End Sub

    Private Sub TBoxKode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxKode.TextChanged
        ' Writing Oldstrkode back raises TextChanged once more, and that call finds the text equal
        ' and stops. While boobaru is True any text is accepted.
        If boobaru = False And TBoxKode.Text <> Oldstrkode Then ErrProv.SetError(TBoxKode, "Kode Supplier tidak boleh diganti") : TBoxKode.Text = Oldstrkode : TBoxKode.Focus() : Exit Sub

    End Sub

    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        ' Enter moves on to the address. Any other key enables Save when the name differs from the
        ' loaded one and the user holds the create right (new supplier) or the edit right (loaded
        ' supplier). Typing the text back to its loaded value does not switch Save off; only
        ' Pclear or ptampil2 does.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxalamat.Focus()
            Case Else
                If TBoxNama.Text <> OldstrNama Then
                    If boobaru Then
                        If intCreate = 1 Then  '' create new data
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

    Private Sub TBoxalamat_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxalamat.KeyUp
        ' Enter passes to the category list. Other keys apply the same Save rule against
        ' Oldstralamat.
        Select Case e.KeyCode
            Case Keys.Enter
                CBoxKat.Focus()
            Case Else
                If TBoxalamat.Text <> Oldstralamat Then
                    If boobaru Then
                        If intCreate = 1 Then  '' create new data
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

    Private Sub CBoxKat_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoxKat.KeyUp
        ' Compares only the last ten characters, trimmed, which is the code extraction PSaved
        ' uses, against OldStrKat. Enter passes to the bank list.
        Select Case e.KeyCode
            Case Keys.Enter
                CBoxBank.Focus()
            Case Else
                If Microsoft.VisualBasic.Right(CBoxKat.Text, 10).Trim <> OldStrKat Then
                    If boobaru Then
                        If intCreate = 1 Then  '' create new data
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

    Private Sub CBoxKat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxKat.SelectedIndexChanged
        ' Choosing a category from the list applies the same Save rule without a key press.
        If Microsoft.VisualBasic.Right(CBoxKat.Text, 10).Trim <> OldStrKat Then
            If boobaru Then
                If intCreate = 1 Then  '' create new data
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub CBoxBank_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxBank.SelectedIndexChanged
        ' Choosing a bank applies the same rule against OldStrbank, using the code taken from the
        ' entry's last ten characters.
        If Microsoft.VisualBasic.Right(CBoxBank.Text, 10).Trim <> OldStrbank Then
            If boobaru Then
                If intCreate = 1 Then  '' create new data
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub CBoxBank_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoxBank.KeyUp
        ' Enter passes to the account number box, and other keys compare the bank code part
        ' against OldStrbank.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRek.Focus()
            Case Else
                If Microsoft.VisualBasic.Right(CBoxBank.Text, 10).Trim <> OldStrbank Then
                    If boobaru Then
                        If intCreate = 1 Then  '' create new data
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

    Private Sub Tboxrek_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRek.KeyUp
        ' Enter passes to the city box. Other keys compare the account number against OldStrRek.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKota.Focus()
            Case Else
                If TBoxRek.Text <> OldStrRek Then
                    If boobaru Then
                        If intCreate = 1 Then  '' create new data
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

    Private Sub Tboxkota_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKota.KeyUp
        ' Enter passes to the postal code box. Other keys compare against OldStrKota.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPos.Focus()
            Case Else
                If TBoxKota.Text <> OldStrKota Then
                    If boobaru Then
                        If intCreate = 1 Then  '' create new data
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

    Private Sub Tboxpos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPos.KeyUp
        ' Enter passes to the phone box. Other keys compare against OldStrPos.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTlp.Focus()
            Case Else
                If TBoxPos.Text <> OldStrPos Then
                    If boobaru Then
                        If intCreate = 1 Then  '' create new data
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

    Private Sub Tboxtlp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTlp.KeyUp
        ' Enter passes to the fax box. Other keys compare against OldStrTlp.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxFax.Focus()
            Case Else
                If TBoxTlp.Text <> OldStrTlp Then
                    If boobaru Then
                        If intCreate = 1 Then  '' create new data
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

    Private Sub Tboxfax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxFax.KeyUp
        ' Enter passes to the contact person box. Other keys compare against OldStrFax.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPerson.Focus()
            Case Else
                If TBoxFax.Text <> OldStrFax Then
                    If boobaru Then
                        If intCreate = 1 Then  '' create new data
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

    Private Sub Tboxperson_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPerson.KeyUp
        ' Enter passes to the website box. Other keys compare against OldStrPerson.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxWeb.Focus()
            Case Else
                If TBoxPerson.Text <> OldStrPerson Then
                    If boobaru Then
                        If intCreate = 1 Then  '' create new data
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

    Private Sub TboxWeb_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxWeb.KeyUp
        ' Enter passes to the email box. Other keys compare against OldStrWeb.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxEmail.Focus()
            Case Else
                If TBoxWeb.Text <> OldStrWeb Then
                    If boobaru Then
                        If intCreate = 1 Then  '' create new data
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

    Private Sub Tboxemail_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxEmail.KeyUp
        ' Enter returns to the code box, closing the focus cycle that began at the name. Other
        ' keys compare against OldStrEmail.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKode.Focus()
            Case Else
                If TBoxEmail.Text <> OldStrEmail Then
                    If boobaru Then
                        If intCreate = 1 Then  '' create new data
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
