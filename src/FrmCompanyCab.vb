' Maintains the rows of the master_branch table that belong to the user's branch strgbra. A tree
' lists them, and selecting a node or typing its code loads that record into the form; the toolbar
' then saves or deletes it. Each loaded record is copied into the Old* fields, and every KeyUp
' handler compares a control with its copy to enable Save. PSaved uses the same comparison to send
' only the changed columns in an UPDATE, while Boobaru decides between INSERT and UPDATE. Records
' of type 2 to 4 must name a parent picked from DtBra, which holds the type-1 rows and is reloaded
' after a type-1 save or delete. Each database step opens its own connection through F_con and
' closes it before returning.
Imports MySql.Data.MySqlClient


Public Class FrmCompanyCab
    ''' <summary>
    ''' Only F_con is used from this object, to build a connection from Strsvr, strusr, strpass and
    ''' StrdbMain for each database step.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' F_frmrights is called on it with strgrp and "cabang" just before the form reads intPreview
    ''' and intPrint to set up the toolbar.
    ''' </summary>
    Dim EMCorpuser1 As New NorneMexUser
    Dim mycn As New MySqlConnection
    Dim mySQL$, strpes$
    ''' <summary>
    ''' Shared by Load, the DtBra reload in PSaved and ptampil2; each of them assigns a new command
    ''' to it before use.
    ''' </summary>
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' True while the form holds a record not yet in master_branch, so Save inserts and Delete is
    ''' refused. ptampil2 sets it False after reading a row, which turns Save into an UPDATE keyed
    ''' by code and strgbra.
    ''' </summary>
    Public Boobaru As Boolean
    ''' <summary>
    ''' Type-1 rows of master_branch from every branch, with the name in column 0 and the code in
    ''' column 1. It is the data source of CboBra and the lookup table that turns a parent name into
    ''' the code stored in branch1.
    ''' </summary>
    Public DtBra As New DataTable
    ''' <summary>
    ''' Copy of the record as last loaded, or blanks after a clear. The KeyUp handlers compare each
    ''' control with its copy to enable Save, and PSaved compares them again to choose the UPDATE
    ''' columns. OldStrJenis is "1" after Pclear, matching the default radio button.
    ''' </summary>
    Dim OldStrkode$, OldStrNama$, OldStrJenis$, OldStrKaCab$
    Dim OldStrNpwp$, OldStrPKP$, OldStralamat$, OldStrKota$, OldStrPos$
    Dim OldStrTlp$, OldStrFax$, OldStrWeb$, OldStrEmail$, OldStrRem$, OldStrBra$, OldStrnorekGL$, OldStrnorekGL1$
    ''' <summary>
    ''' PSaved compares these by date only, so a change in time of day alone never becomes an
    ''' update.
    ''' </summary>
    Dim OldDTPtgl, OldDTPpkp As DateTime


    ''' <summary>
    ''' Runs each time the form becomes active, so returning to it puts the cursor back in the code
    ''' box.
    ''' </summary>
    Private Sub FrmCompanyCab_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TBoxkode.Focus()
    End Sub


    ''' <summary>
    ''' Reapplies the "cabang" rights whenever the form gets focus. Delete is switched off here, and
    ''' tool 3 is enabled when either intPreview or intPrint is 1.
    ''' </summary>
    Private Sub FrmCompanyCab_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "cabang")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then TBarM.Tools(3).SharedProps.Enabled = True Else TBarM.Tools(3).SharedProps.Enabled = False
    End Sub

    ''' <summary>
    ''' Builds DtBra, fills it with type-1 rows, binds it to CboBra and then fills the tree. Boobaru
    ''' starts True, so the empty form counts as a new record.
    ''' </summary>
    Private Sub FrmCompanyCab_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each name gets its own new DataColumn. Cabang1 is added first, so column 0 holds names
        ' and column 1 holds codes, which is the order the rest of the form indexes by.
        Dim Cabang1, Kode1 As New DataColumn

        EMCorpuser1.F_frmrights(strgrp, "cabang")
        Boobaru = True
        ' Delete stays off until ptampil2 reads a record and finds delete rights.
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then TBarM.Tools(3).SharedProps.Enabled = True Else TBarM.Tools(3).SharedProps.Enabled = False

        Kode1.Caption = "Kode"
        Cabang1.Caption = "Nama"
        DtBra.Columns.Add(Cabang1)
        DtBra.Columns.Add(Kode1)

        Dim dbcon1 As New MySqlConnection
        dbcon1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' The query has no branch filter, so parents from every branch are offered. A failure only
        ' shows a message, and the combo is still bound to whatever rows were read.
        Try
            dbcon1.Open()
            mySQL = "select name, code from master_branch where jenis='1' order by name"

            myCommand = New MySqlCommand(mySQL, dbcon1)
            Dim myread1 As MySqlDataReader = myCommand.ExecuteReader
            While myread1.Read
                ' A NULL code becomes an empty string. Choosing such a parent leaves strbra empty,
                ' which makes PSaved stop for a record that is not type 1.
                Dim crd As String = IIf(IsDBNull(myread1("code")) = True, "", myread1("code"))
                Dim crd1 As String = IIf(IsDBNull(myread1("name")) = True, "", myread1("name"))

                Dim dr As DataRow
                dr = DtBra.NewRow
                dr(0) = crd1
                dr(1) = crd

                DtBra.Rows.Add(dr)
            End While

            myread1.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        dbcon1.Close()
        ' Binding happens after the load, so the combo sees the filled table. The two widths
        ' follow the same order of name, then code.
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        Ptampil()
    End Sub

    ''' <summary>
    ''' Returns the form to an empty new record of type 1: Save and Delete off, error marks cleared,
    ''' every control and copy blanked, and both dates set to now. Tool 0 calls it, and so does each
    ''' successful save or delete.
    ''' </summary>
    Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        Boobaru = True
        TBoxkode.Text = ""
        TBoxNama.Text = ""
        CboBra.Text = ""
        DTPtgl.Value = Now()
        TBoxKacab.Text = ""
        TBoxNpwp.Text = ""
        TBoxPKP.Text = ""
        DTPpkp.Value = Now()
        TBoxalamat.Text = ""
        TBoxKota.Text = ""
        TBoxPos.Text = ""
        TBoxTlp.Text = ""
        TBoxFax.Text = ""
        TBoxWeb.Text = ""
        TBoxEmail.Text = ""
        TBoxRem.Text = ""
        TBoxNorekGL.Text = ""
        TBoxNorekGL1.Text = ""

        ' With blank copies, any text typed afterwards differs from them and can enable Save.
        OldStrkode = ""
        OldStrNama = ""
        OldStrJenis = "1"
        OldDTPtgl = Now()
        OldStrKaCab = ""
        OldStrNpwp = ""
        OldStrPKP = ""
        OldDTPpkp = Now()
        OldStralamat = ""
        OldStrKota = ""
        OldStrPos = ""
        OldStrTlp = ""
        OldStrFax = ""
        OldStrWeb = ""
        OldStrEmail = ""
        OldStrRem = ""
        OldStrBra = ""
        OldStrnorekGL = ""
        OldStrnorekGL1 = ""

        ' Checking RBtn1 raises its CheckedChanged handler, and the combo and its label are then
        ' hidden explicitly as well.
        RBtn1.Checked = True
        Label22.Visible = False
        CboBra.Visible = False
        TBoxkode.Focus()
    End Sub

    ''' <summary>
    ''' Maps toolbar indexes to actions: 0 clears, 1 saves, 2 deletes and 4 closes; index 3 has no
    ''' case here. Ptampil follows each save or delete so the tree matches the database, and it runs
    ''' even when PSaved stopped early.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                Call Pclear()
                Call Ptampil()
            Case 1
                Call PSaved("")
                Call Ptampil()
            Case 2
                Call PSaved("D")
                Call Ptampil()
            Case 4
                Me.Close()
        End Select
    End Sub
#Region "Save"
    ''' <summary>
    ''' A strstat of "D" deletes; any other value inserts or updates, depending on Boobaru.
    ''' Validation stops leave only ErrProv marks, a database error shows a message and returns, and
    ''' success shows a message, may reload DtBra and ends in Pclear.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor

        Dim NewstrJenis As String = ""
        Dim strdtfrom$, strdtto$
        Dim stritem2 As String
        Dim strbra As String = ""
        Dim cekerror As Boolean = False
        Dim dbcon As MySqlConnection, dbcommand As MySqlCommand
        ' Stops only a user with none of the create, edit and delete rights. Which specific action
        ' is allowed comes from the toolbar buttons that the handlers enable.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The buttons are tested in order, so if several were checked the highest number would
        ' win. With none checked, NewstrJenis stays empty and is treated as a record that needs a
        ' parent.
        If RBtn1.Checked = True Then
            NewstrJenis = "1"
        End If
        If RBtn2.Checked = True Then
            NewstrJenis = "2"
        End If
        If RBtn3.Checked = True Then
            NewstrJenis = "3"
        End If
        If Rbtn4.Checked = True Then
            NewstrJenis = "4"
        End If

        ' Both checks run before stopping, so every missing field is marked at once. The marks are
        ' cleared only by Pclear or by the new-code path in TBoxkode_KeyUp.
        If TBoxkode.Text.Trim = "" Then
            ErrProv.SetError(TBoxkode, "Kode tidak boleh kosong")
            cekerror = True
        End If

        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            cekerror = True
        End If

        ' Turns the parent name in CboBra into its code with a trimmed match against column 0 of
        ' DtBra, and the first match wins. Because DtBra is ordered by name, two parents with the
        ' same name resolve to whichever the query returned first. Type-1 records keep strbra
        ' empty.
        If NewstrJenis <> "1" Then
            For i = 0 To DtBra.Rows.Count - 1
                If CboBra.Text.Trim = DtBra.Rows(i).Item(0).ToString.Trim Then
                    strbra = DtBra.Rows(i).Item(1)
                    Exit For
                End If
            Next
        End If

        ' And binds tighter than Or, so this reads: cekerror Or (new record And delete) Or (no
        ' parent found And not type 1). Example: a type-2 record whose combo text matches no name
        ' in DtBra leaves strbra empty and stops here with no message. Delete on a record that was
        ' never loaded also stops here.
        If cekerror = True Or Boobaru = True And strstat = "D" Or strbra = "" And NewstrJenis <> "1" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' A fresh connection for each save; it is closed on both the error path and the normal
        ' path below.
        dbcon = New MySqlConnection
        dbcommand = New MySqlCommand
        dbcon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        stritem2 = ""
        Try
            dbcon.Open()

            ' Both dates are sent as yyyyMMdd strings built with zero-padding: month 7 gives
            ' Right("07", 2) = "07", and month 12 gives Right("012", 2) = "12". strdtfrom feeds
            ' dt_born and strdtto feeds dt_pkp.
            strdtfrom = DTPtgl.Value.Year & Microsoft.VisualBasic.Right("0" & DTPtgl.Value.Month, 2) & Microsoft.VisualBasic.Right("0" & DTPtgl.Value.Day, 2)
            strdtto = DTPpkp.Value.Year & Microsoft.VisualBasic.Right("0" & DTPpkp.Value.Month, 2) & Microsoft.VisualBasic.Right("0" & DTPpkp.Value.Day, 2)

            ' Deletes by the code in the box plus the user's branch strgbra. The box holds the
            ' loaded code, because TBoxkode_KeyUp puts OldStrkode back on any edit while Boobaru
            ' is False.
            If strstat = "D" Then
                stritem2 = "DELETE FROM master_branch WHERE `code`=@code and `branch`=@branch"
                dbcommand = New MySqlCommand(stritem2, dbcon)
                dbcommand.Parameters.AddWithValue("@code", TBoxkode.Text)
                dbcommand.Parameters.AddWithValue("@branch", strgbra)
                dbcommand.ExecuteNonQuery()
            Else
                ' The INSERT names every column, so PSetParam must supply each of its parameters.
                ' @user_update and @grpu are added as well but are not used by this statement.
                If Boobaru Then
                    stritem2 = "INSERT INTO master_branch(`user_edit`,`grpe`,`branch`,`code`,`name`,`jenis`,`manager`,`addr`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`npwp`,`dt_pkp`,`no_pkp`,`dt_born`,`remarks`,`branch1`,`rek_piutang_dagang`,`rek_hutang_dagang`)"
                    stritem2 &= " VALUES(@user_edit,@grpe,@branch,@code,@name,@jenis,@manager"
                    stritem2 &= ",@addr,@city,@zip"
                    stritem2 &= ",@phone,@fax,@website,@email"
                    stritem2 &= ",@npwp,@dt_pkp,@no_pkp,@dt_born,@remarks,@branch1,@rek_piutang_dagang,@rek_hutang_dagang)"


                Else
                    ' Each changed control appends its assignment, starting the list if it is
                    ' empty and otherwise adding a leading comma. Example: editing only the name
                    ' and city yields "`name`=@name,`city`=@city", which becomes UPDATE
                    ' master_branch SET
                    ' `name`=@name,`city`=@city,`user_update`=@user_update,`grpu`=@grpu WHERE
                    ' `code`=@code and `branch`=@branch.
                    If TBoxNama.Text <> OldStrNama Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`name`=@name"
                        Else
                            stritem2 &= ",`name`=@name"
                        End If
                    End If

                    ' OldStrJenis comes from the loaded row, so switching the radio buttons back
                    ' to the original type sends no jenis change.
                    If NewstrJenis <> OldStrJenis Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`jenis`=@jenis"
                        Else
                            stritem2 &= ",`jenis`=@jenis"
                        End If
                    End If

                    If DTPtgl.Value.Date <> OldDTPtgl.Date Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`dt_born`=@dt_born"
                        Else
                            stritem2 &= ",`dt_born`=@dt_born"
                        End If
                    End If

                    If TBoxKacab.Text <> OldStrKaCab Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`manager`=@manager"
                        Else
                            stritem2 &= ",`manager`=@manager"
                        End If
                    End If

                    If TBoxNpwp.Text <> OldStrNpwp Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`npwp`=@npwp"
                        Else
                            stritem2 &= ",`npwp`=@npwp"
                        End If
                    End If

                    If TBoxPKP.Text <> OldStrPKP Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`no_pkp`=@no_pkp"
                        Else
                            stritem2 &= ",`no_pkp`=@no_pkp"
                        End If
                    End If

                    If DTPpkp.Value.Date <> OldDTPpkp.Date Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`dt_pkp`=@dt_pkp"
                        Else
                            stritem2 &= ",`dt_pkp`=@dt_pkp"
                        End If
                    End If

                    If TBoxalamat.Text <> OldStralamat Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`addr`=@addr"
                        Else
                            stritem2 &= ",`addr`=@addr"
                        End If
                    End If

                    If TBoxKota.Text <> OldStrKota Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`city`=@city"
                        Else
                            stritem2 &= ",`city`=@city"
                        End If
                    End If

                    If TBoxPos.Text <> OldStrPos Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`zip`=@zip"
                        Else
                            stritem2 &= ",`zip`=@zip"
                        End If
                    End If

                    If TBoxTlp.Text <> OldStrTlp Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`phone`=@phone"
                        Else
                            stritem2 &= ",`phone`=@phone"
                        End If
                    End If

                    If TBoxFax.Text <> OldStrFax Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`fax`=@fax"
                        Else
                            stritem2 &= ",`fax`=@fax"
                        End If
                    End If

                    If TBoxWeb.Text <> OldStrWeb Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`website`=@website"
                        Else
                            stritem2 &= ",`website`=@website"
                        End If
                    End If

                    If TBoxEmail.Text <> OldStrEmail Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`email`=@email"
                        Else
                            stritem2 &= ",`email`=@email"
                        End If
                    End If

                    If TBoxRem.Text <> OldStrRem Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`remarks`=@remarks"
                        Else
                            stritem2 &= ",`remarks`=@remarks"
                        End If
                    End If

                    ' For a type-1 record strbra is empty, so changing a record to type 1 writes
                    ' an empty branch1. A change among types 2 to 4 writes the parent that was
                    ' just looked up.
                    If strbra <> OldStrBra Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`branch1`=@branch1"
                        Else
                            stritem2 &= ",`branch1`=@branch1"
                        End If
                    End If

                    If OldStrnorekGL <> TBoxNorekGL.Text Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`rek_piutang_dagang`=@rek_piutang_dagang"
                        Else
                            stritem2 &= ",`rek_piutang_dagang`=@rek_piutang_dagang"
                        End If
                    End If

                    If OldStrnorekGL1 <> TBoxNorekGL1.Text Then
                        If stritem2.Trim = "" Then
                            stritem2 = "`rek_hutang_dagang`=@rek_hutang_dagang"
                        Else
                            stritem2 &= ",`rek_hutang_dagang`=@rek_hutang_dagang"
                        End If
                    End If


                    ' If no control differs from its copy, stritem2 stays empty and no UPDATE is
                    ' built. The code still goes on to the saved message below.
                    If stritem2.Trim <> "" Then
                        stritem2 = stritem2 & ",`user_update`=@user_update,`grpu`=@grpu"
                        stritem2 = "UPDATE master_branch SET " & stritem2 & " WHERE `code`=@code and `branch`=@branch"

                    End If
                End If

                ' This guard keeps an empty command from running. A single PSetParam call serves
                ' both INSERT and UPDATE, because it adds every parameter by name.
                If stritem2.Trim <> "" Then
                    dbcommand = New MySqlCommand(stritem2, dbcon)
                    PSetParam(dbcommand, NewstrJenis, strdtfrom, strdtto, strbra)
                    dbcommand.ExecuteNonQuery()

                End If
            End If

            strpes = ""

            ' The message uses the name box, which still shows the record because Pclear has not
            ' run yet.
            If strstat = "D" Then MessageBox.Show(TBoxNama.Text & " telah dihapus ") Else MessageBox.Show(TBoxNama.Text & " telah disimpan")
            ' Only type-1 rows feed DtBra, so the parent list is reloaded only when the saved or
            ' deleted record is or was a branch office. RBtn1 still shows that record's type here because
            ' Pclear runs afterwards.
            If RBtn1.Checked = True Or (Not Boobaru And OldStrJenis = "1") Then
                ' Reuses the open connection. Clearing and refilling DtBra in place also updates
                ' CboBra, which is bound to this table.
                Dim NameDB, NameCode As String
                DtBra.Rows.Clear()
                stritem2 = "select name, code from master_branch where `jenis`='1' order by name"
                myCommand = New MySqlCommand(stritem2, dbcon)
                Dim myread2 As MySqlDataReader = myCommand.ExecuteReader
                While myread2.Read
                    NameCode = IIf(IsDBNull(myread2("code")) = True, "", myread2("code"))
                    NameDB = IIf(IsDBNull(myread2("name")) = True, "", myread2("name"))

                    Dim dr As DataRow
                    dr = DtBra.NewRow
                    dr(0) = NameDB
                    dr(1) = NameCode

                    DtBra.Rows.Add(dr)
                End While
                myread2.Close()
            End If

        Catch ex As Exception
            ' This path closes the connection and restores the cursor itself, because Exit Sub
            ' skips the shared clean-up below.
            MessageBox.Show("Error code: " & ex.Message)
            dbcon.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        dbcon.Close()

        Me.Cursor = Cursors.Default

        ' Runs only after a successful attempt; a failed one keeps the input. The form returns
        ' to a blank new record with Save and Delete disabled.
        Call Pclear()

    End Sub

    Private Sub PSetParam(ByVal dbcommand As MySqlCommand, ByVal NewstrJenis As String, ByVal strdtfrom As String, ByVal strdtto As String, ByVal strbra As String)
        With dbcommand.Parameters
            .AddWithValue("@user_edit", strusr)
            .AddWithValue("@grpe", strgrp)
            .AddWithValue("@branch", strgbra)
            .AddWithValue("@code", TBoxkode.Text)
            .AddWithValue("@name", TBoxNama.Text)
            .AddWithValue("@jenis", NewstrJenis)
            .AddWithValue("@manager", TBoxKacab.Text)
            .AddWithValue("@addr", TBoxalamat.Text)
            .AddWithValue("@city", TBoxKota.Text)
            .AddWithValue("@zip", TBoxPos.Text)
            .AddWithValue("@phone", TBoxTlp.Text)
            .AddWithValue("@fax", TBoxFax.Text)
            .AddWithValue("@website", TBoxWeb.Text)
            .AddWithValue("@email", TBoxEmail.Text)
            .AddWithValue("@npwp", TBoxNpwp.Text)
            .AddWithValue("@dt_pkp", strdtto)
            .AddWithValue("@no_pkp", TBoxPKP.Text)
            .AddWithValue("@dt_born", strdtfrom)
            .AddWithValue("@remarks", TBoxRem.Text)
            .AddWithValue("@branch1", strbra)
            .AddWithValue("@rek_piutang_dagang", TBoxNorekGL.Text)
            .AddWithValue("@rek_hutang_dagang", TBoxNorekGL1.Text)
            .AddWithValue("@user_update", strusr)
            .AddWithValue("@grpu", strgrp)
        End With
    End Sub
#End Region
#Region "Tamplikan All Item"
    ''' <summary>
    ''' Rebuilds the tree from the rows of the user's branch, ordered by code. Each node's key is
    ''' the code: TBoxkode_KeyUp matches typed codes against it, and TreeComp_AfterSelect passes it
    ''' to ptampil2. The tree is cleared before the query, so after an error it shows only the nodes
    ''' read before the failure.
    ''' </summary>
    Sub Ptampil()

        Dim dbcon As New MySqlConnection
        dbcon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TreeComp.Nodes.Clear()
        Try
            dbcon.Open()

            Dim stritem As String = "SELECT DISTINCT `code`,`name`,`jenis` FROM `master_branch` where `branch`=@branch ORDER BY `code`"
            Dim mycommand1 As New MySqlCommand(stritem, dbcon)
            mycommand1.Parameters.AddWithValue("@branch", strgbra)
            Dim myreader As MySqlDataReader = mycommand1.ExecuteReader
            Dim Jns As String
            While myreader.Read
                ' Type codes 1 to 4 map to the labels shown, and any other value gives an empty
                ' label. Example: code B01, name Main and jenis 2 give the node text "B01 - Main
                ' (Depo)".
                Jns = IIf(myreader.Item("jenis") = "1", "(Cabang)", IIf(myreader.Item("jenis") = "2", "(Depo)", IIf(myreader.Item("jenis") = "3", "(Own Outlet)", IIf(myreader.Item("jenis") = "4", "(Island)", ""))))
                Dim TNB As New Infragistics.Win.UltraWinTree.UltraTreeNode
                ' A NULL code becomes an empty key, and TreeComp_AfterSelect never loads such a
                ' node.
                TNB.Key = IIf(IsDBNull(myreader.Item("code")) = True, "", myreader.Item("code"))
                TNB.Text = TNB.Key & " - " & IIf(IsDBNull(myreader.Item("name")) = True, "", myreader.Item("name")) & " " & Jns
                TreeComp.Nodes.Add(TNB)
            End While
            myreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        dbcon.Close()

    End Sub
#End Region

    ''' <summary>
    ''' Finds the code for the exact combo text in DtBra, untrimmed here unlike in PSaved. It
    ''' enables Save when that code differs from the loaded parent and the user has the right for a
    ''' new or an existing record. It never disables Save, so going back to the original parent
    ''' leaves Save on. It also fires when code sets CboBra.Text, as Pclear, ptampil2 and the type
    ''' handlers do.
    ''' </summary>
    Private Sub CboBra_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboBra.ValueChanged
        Dim StCari As String = ""

        For i = 0 To DtBra.Rows.Count - 1
            If CboBra.Text = DtBra.Rows(i).Item(0) Then
                StCari = DtBra.Rows(i).Item(1)
                Exit For
            End If
        Next
        If StCari <> OldStrBra Then
            If Boobaru Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Enter jumps back to the code box. Any other key repeats the ValueChanged check, so typing in
    ''' the combo can also enable Save.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxkode.Focus()
            Case Else
                Dim StCari As String = ""

                For i = 0 To DtBra.Rows.Count - 1
                    If CboBra.Text = DtBra.Rows(i).Item(0) Then
                        StCari = DtBra.Rows(i).Item(1)
                        Exit For
                    End If
                Next
                If StCari <> OldStrBra Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter looks up the typed code among the tree keys, ignoring case. A match loads that record,
    ''' no match starts a new one, and with an empty tree neither happens; focus then moves to the
    ''' name box. On a loaded record, any other key undoes an edit to the code, because the code
    ''' identifies the row in UPDATE and DELETE.
    ''' </summary>
    Private Sub TBoxkode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxkode.KeyUp

        Select Case e.KeyCode
            Case Keys.Enter
                Dim CariKode As Boolean
                If TreeComp.Nodes.Count > 0 Then
                    CariKode = False
                    Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode
                    For Each node In TreeComp.Nodes
                        If node.Key.ToLower = TBoxkode.Text.ToLower Then
                            ' The typed text is passed rather than the node key, so the query uses
                            ' the casing the user typed.
                            ptampil2(TBoxkode.Text)
                            CariKode = True
                            Exit For
                        End If
                    Next

                    ' An unknown code starts a new record. Every field except the code is cleared,
                    ' and Save is enabled given create rights.
                    If Not CariKode Then
                        TBarM.Tools(1).SharedProps.Enabled = (intCreate = 1)
                        TBarM.Tools(2).SharedProps.Enabled = False
                        ErrProv.Clear()
                        Boobaru = True
                        TBoxNama.Text = ""
                        DTPtgl.Value = Now()
                        TBoxKacab.Text = ""
                        TBoxNpwp.Text = ""
                        TBoxPKP.Text = ""
                        DTPpkp.Value = Now()
                        TBoxalamat.Text = ""
                        TBoxKota.Text = ""
                        TBoxPos.Text = ""
                        TBoxTlp.Text = ""
                        TBoxFax.Text = ""
                        TBoxWeb.Text = ""
                        TBoxEmail.Text = ""
                        TBoxRem.Text = ""
                        CboBra.Text = ""
                        TBoxNorekGL.Text = ""
                        TBoxNorekGL1.Text = ""

                        ' The radio buttons and OldStrJenis are left as they were, so the type of
                        ' the record shown before carries over to the new one.
                        OldStrkode = ""
                        OldStrNama = ""
                        OldDTPtgl = Now()
                        OldStrKaCab = ""
                        OldStrNpwp = ""
                        OldStrPKP = ""
                        OldDTPpkp = Now()
                        OldStralamat = ""
                        OldStrKota = ""
                        OldStrPos = ""
                        OldStrTlp = ""
                        OldStrFax = ""
                        OldStrWeb = ""
                        OldStrEmail = ""
                        OldStrRem = ""
                        OldStrBra = ""
                        OldStrnorekGL = ""
                        OldStrnorekGL1 = ""
                    End If
                End If
                TBoxNama.Focus()
            Case Else
                ' OldStrkode is empty for a new record, so any typed code differs from it and
                ' enables Save when the user has create rights.
                If TBoxkode.Text <> OldStrkode Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        ErrProv.SetError(TBoxkode, "Kode tidak boleh diganti")
                        ' Putting the text back keeps the code used by a later UPDATE or DELETE
                        ' equal to the loaded row.
                        TBoxkode.Text = OldStrkode
                        TBoxkode.Focus()
                        Exit Sub
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Every field handler below follows this pattern. Enter moves to the next field in a fixed
    ''' chain that ends back at the code box. Other keys enable Save when the text differs from its
    ''' copy, with intCreate deciding for a new record and intEdit for a loaded one. Save is never
    ''' disabled here, so undoing an edit leaves it enabled.
    ''' </summary>
    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DTPtgl.Focus()
            Case Else
                If TBoxNama.Text <> OldStrNama Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Compares the picker's full value, time included, with the date of its copy. After Pclear the
    ''' picker holds the current time, so any key on a new record counts as a change.
    ''' </summary>
    Private Sub DTPtgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPtgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKacab.Focus()
            Case Else
                If DTPtgl.Value <> OldDTPtgl.Date Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxKaCab_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKacab.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNpwp.Focus()
            Case Else
                If TBoxKacab.Text <> OldStrKaCab Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxNpwp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNpwp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPKP.Focus()
            Case Else
                If TBoxNpwp.Text <> OldStrNpwp Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxPKP_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPKP.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DTPpkp.Focus()
            Case Else
                If TBoxPKP.Text <> OldStrPKP Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same comparison of full value against date as DTPtgl_KeyUp.
    ''' </summary>
    Private Sub DTPpkp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPpkp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxalamat.Focus()
            Case Else
                If DTPpkp.Value <> OldDTPpkp.Date Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxalamat_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxalamat.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKota.Focus()
            Case Else
                If TBoxalamat.Text <> OldStralamat Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxKota_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKota.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPos.Focus()
            Case Else
                If TBoxKota.Text <> OldStrKota Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxPos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPos.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTlp.Focus()
            Case Else
                If TBoxPos.Text <> OldStrPos Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub


    Private Sub TBoxTlp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTlp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxFax.Focus()
            Case Else
                If TBoxTlp.Text <> OldStrTlp Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub


    Private Sub TBoxFax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxFax.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxWeb.Focus()
            Case Else
                If TBoxFax.Text <> OldStrFax Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxWeb_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxWeb.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxEmail.Focus()
            Case Else
                If TBoxWeb.Text <> OldStrWeb Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxEmail_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxEmail.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRem.Focus()
            Case Else
                If TBoxEmail.Text <> OldStrEmail Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxRem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRem.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNorekGL.Focus()
            Case Else
                If TBoxRem.Text <> OldStrRem Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxNorekGL_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNorekGL.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNorekGL1.Focus()
            Case Else
                If TBoxNorekGL.Text <> OldStrnorekGL Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Last field in the Enter chain; Enter returns to the code box.
    ''' </summary>
    Private Sub TBoxNorekGL1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNorekGL1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxkode.Focus()
            Case Else
                If TBoxNorekGL1.Text <> OldStrnorekGL1 Then
                    If Boobaru Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' In VB, an empty string compares equal to Nothing, so a node whose code was NULL or empty is
    ''' never loaded.
    ''' </summary>
    Private Sub TreeComp_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeComp.AfterSelect
        If TreeComp.ActiveNode.Key <> Nothing Then
            ptampil2(TreeComp.ActiveNode.Key)
        End If
    End Sub

    ''' <summary>
    ''' Loads one record of the user's branch by code into the form, then copies every control into
    ''' the Old* fields so that later edits are measured from here. Save and Delete are switched off
    ''' first. If no row matches, the form keeps its contents, Boobaru is unchanged and both buttons
    ''' stay off.
    ''' </summary>
    Sub ptampil2(ByVal strkey As String)
        Dim dbcon1 As New MySqlConnection
        dbcon1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Try
            dbcon1.Open()
            Dim stritem As String = "SELECT `name`,`jenis`,`addr`,`manager`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`npwp`,`dt_pkp`,`no_pkp`,`dt_born`,`remarks`,`branch1`,`rek_piutang_dagang`,`rek_hutang_dagang` FROM `master_branch` WHERE `branch`=@branch and `code`=@code ORDER BY `code`"

            myCommand = New MySqlCommand(stritem, dbcon1)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@code", strkey)
            Dim myread1 As MySqlDataReader = myCommand.ExecuteReader
            While myread1.Read
                ' This runs inside a loop, so if several rows shared the code and branch, the last
                ' one read would fill the form.
                TBoxkode.Text = strkey
                TBoxNama.Text = IIf(IsDBNull(myread1("name")) = True, "", myread1("name"))
                ' A NULL date shows as today and is copied as such, so it is not sent in an UPDATE
                ' unless the user changes it.
                DTPtgl.Value = IIf(IsDBNull(myread1("dt_born")) = True, Now.Date, myread1("dt_born"))
                TBoxKacab.Text = IIf(IsDBNull(myread1("manager")) = True, "", myread1("manager"))
                TBoxNpwp.Text = IIf(IsDBNull(myread1("npwp")) = True, "", myread1("npwp"))
                TBoxPKP.Text = IIf(IsDBNull(myread1("no_pkp")) = True, "", myread1("no_pkp"))
                DTPpkp.Value = IIf(IsDBNull(myread1("dt_pkp")) = True, Now.Date, myread1("dt_pkp"))
                TBoxalamat.Text = IIf(IsDBNull(myread1("addr")) = True, "", myread1("addr"))
                TBoxKota.Text = IIf(IsDBNull(myread1("city")) = True, "", myread1("city"))
                TBoxPos.Text = IIf(IsDBNull(myread1("zip")) = True, "", myread1("zip"))
                TBoxTlp.Text = IIf(IsDBNull(myread1("phone")) = True, "", myread1("phone"))
                TBoxFax.Text = IIf(IsDBNull(myread1("fax")) = True, "", myread1("fax"))
                TBoxWeb.Text = IIf(IsDBNull(myread1("website")) = True, "", myread1("website"))
                TBoxEmail.Text = IIf(IsDBNull(myread1("email")) = True, "", myread1("email"))
                TBoxRem.Text = IIf(IsDBNull(myread1("remarks")) = True, "", myread1("remarks"))
                ' Taken straight from the row rather than from a control; it decides which radio
                ' button is checked below.
                OldStrJenis = IIf(IsDBNull(myread1("jenis")) = True, "", myread1("jenis"))
                ' OldStrBra is set before CboBra.Text is assigned below, so ValueChanged compares
                ' against the loaded parent. Clearing the combo may still enable Save, which is
                ' turned off again after the lookup.
                OldStrBra = IIf(IsDBNull(myread1("branch1")) = True, "", myread1("branch1"))
                TBoxNorekGL.Text = IIf(IsDBNull(myread1("rek_piutang_dagang")) = True, "", myread1("rek_piutang_dagang"))
                TBoxNorekGL1.Text = IIf(IsDBNull(myread1("rek_hutang_dagang")) = True, "", myread1("rek_hutang_dagang"))

                ' The copy is taken from the controls rather than the reader, so it holds exactly
                ' what the KeyUp handlers and PSaved will compare against.
                OldStrkode = TBoxkode.Text
                OldStrNama = TBoxNama.Text
                OldDTPtgl = DTPtgl.Value
                OldStrKaCab = TBoxKacab.Text
                OldStrNpwp = TBoxNpwp.Text
                OldStrPKP = TBoxPKP.Text
                OldDTPpkp = DTPpkp.Value
                OldStralamat = TBoxalamat.Text
                OldStrKota = TBoxKota.Text
                OldStrPos = TBoxPos.Text
                OldStrTlp = TBoxTlp.Text
                OldStrFax = TBoxFax.Text
                OldStrWeb = TBoxWeb.Text
                OldStrEmail = TBoxEmail.Text
                OldStrRem = TBoxRem.Text
                OldStrnorekGL = TBoxNorekGL.Text
                OldStrnorekGL1 = TBoxNorekGL1.Text

                ' Set before the radio buttons and the combo change, so the ValueChanged events
                ' they trigger check intEdit rather than intCreate.
                Boobaru = False

                ' Types 2 to 4 fire handlers that preset CboBra to the user's own branch. The
                ' combo is overwritten right after with the stored parent, so this order has to
                ' stay. An unknown type leaves the current radio button as it is.
                Select Case OldStrJenis
                    Case "1" : RBtn1.Checked = True
                    Case "2" : RBtn2.Checked = True
                    Case "3" : RBtn3.Checked = True
                    Case "4" : Rbtn4.Checked = True
                End Select

                CboBra.Text = ""
                ' Looks up the stored parent code in column 1 of DtBra; if it is not one of the
                ' type-1 rows, the combo stays empty.
                For i = 0 To DtBra.Rows.Count - 1
                    If OldStrBra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                        CboBra.Text = DtBra.Rows(i).Item(0)
                        Exit For
                    End If
                Next
                TBarM.Tools(1).SharedProps.Enabled = False

                ' Delete is offered only after a row was actually read, and only with delete
                ' rights.
                If intDelete = 1 Then TBarM.Tools(2).SharedProps.Enabled = True


            End While
            myread1.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        dbcon1.Close()
    End Sub

    ''' <summary>
    ''' Enter returns to the code box. Other keys enable Save when this button's type differs from
    ''' the loaded one and the user holds the matching right. The handlers for RBtn2 to Rbtn4 repeat
    ''' this with their own type.
    ''' </summary>
    Private Sub RBtn1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtn1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxkode.Focus()
            Case Else
                If "1" <> OldStrJenis Then
                    If (intCreate = 1 And Boobaru) Or (intEdit = 1 And Not Boobaru) Then TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    Private Sub RBtn2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtn2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxkode.Focus()
            Case Else
                If "2" <> OldStrJenis Then
                    If (intCreate = 1 And Boobaru) Or (intEdit = 1 And Not Boobaru) Then TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    Private Sub RBtn3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtn3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxkode.Focus()
            Case Else
                If "3" <> OldStrJenis Then
                    If (intCreate = 1 And Boobaru) Or (intEdit = 1 And Not Boobaru) Then TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    Private Sub RBtn4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Rbtn4.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxkode.Focus()
            Case Else
                If "4" <> OldStrJenis Then
                    If (intCreate = 1 And Boobaru) Or (intEdit = 1 And Not Boobaru) Then TBarM.Tools(1).SharedProps.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Type 1 needs no parent, so the parent label and combo are hidden and the captions name a
    ''' branch. The handler runs on both checking and unchecking and does not read Checked.
    ''' </summary>
    Private Sub RBtn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.CheckedChanged
        Label22.Visible = False
        CboBra.Visible = False
        Label1.Text = "Kode Cabang"
        Label10.Text = "Nama Cabang"
    End Sub

    ''' <summary>
    ''' Types 2 to 4 show the parent combo and preset it to the row whose code equals strgbra, if
    ''' the user's branch is among the type-1 rows; otherwise the combo text is left unchanged. The
    ''' assignment raises CboBra_ValueChanged, which may enable Save.
    ''' </summary>
    Private Sub RBtn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.CheckedChanged
        Label22.Visible = True
        CboBra.Visible = True
        Label1.Text = "Kode Depo"
        Label10.Text = "Nama Depo"
        For i = 0 To DtBra.Rows.Count - 1
            If strgbra = DtBra.Rows(i).Item(1) Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same as RBtn2_CheckedChanged, with the own-outlet captions.
    ''' </summary>
    Private Sub RBtn3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn3.CheckedChanged
        Label22.Visible = True
        CboBra.Visible = True
        Label1.Text = "Kode Own Outlet"
        Label10.Text = "Nama Own Outlet"
        For i = 0 To DtBra.Rows.Count - 1
            If strgbra = DtBra.Rows(i).Item(1) Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same as RBtn2_CheckedChanged, with the island captions.
    ''' </summary>
    Private Sub RBtn4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rbtn4.CheckedChanged
        Label22.Visible = True
        CboBra.Visible = True
        Label1.Text = "Kode Island"
        Label10.Text = "Nama Island"
        For i = 0 To DtBra.Rows.Count - 1
            If strgbra = DtBra.Rows(i).Item(1) Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next
    End Sub
End Class
