' Maintains rows of the master_company table in MySQL through one form: a tree lists every code
' and name, and the fields beside it show one row at a time. Ptampil fills the tree, ptampil2
' loads one row into the fields and copies them into the Old* snapshot, and PSaved inserts,
' deletes, or updates only the columns whose field differs from that snapshot. Boobaru is the
' shared mode flag: True for a new row, False once a row is loaded. Together with intCreate,
' intEdit and intDelete it decides which toolbar tools are enabled. After a successful save,
' Pclear resets the fields and snapshot, and the toolbar handler then refreshes the tree.
Imports MySql.Data.MySqlClient
Public Class FrmCompany
    ''' <summary>
    ''' Its F_con method supplies each MySqlConnection that PSaved, Ptampil and ptampil2 open, built
    ''' from the shared server, user, password and database values.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim mycn As New MySqlConnection
    Dim mySQL, strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' True while the fields hold a row that is not in the table (after Load, Pclear or an unknown
    ''' code), and False after ptampil2 loads one. PSaved inserts when True, updates when False, and
    ''' refuses to delete when True.
    ''' </summary>
    Public Boobaru As Boolean
    ''' <summary>
    ''' Snapshot of the loaded row, set by ptampil2 and emptied by Pclear. PSaved's update compares
    ''' each field with its snapshot so only changed columns are written, and the KeyUp handlers
    ''' compare against it to decide when to enable the save tool.
    ''' </summary>
    Dim OldStrkode, OldStrNama, OldStrNpwp, OldStrPKP, OldStralamat, OldStrKota, OldStrPos, OldStrTlp, OldStrFax, OldStrWeb, OldStrEmail As String
    ''' <summary>
    ''' Date snapshots; PSaved compares them by calendar day only.
    ''' </summary>
    Dim OldDTPtgl, OldDTPpkp As Date
    ''' <summary>
    ''' Runs on every activation, so returning to the form puts the cursor back in the code box.
    ''' </summary>
    Private Sub FrmCompany_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxkode.Focus()
    End Sub
    ''' <summary>
    ''' Repeats the rights call and toolbar setup from Load each time the form gets focus, so tool 3
    ''' follows the current intPreview and intPrint values; the delete tool is switched off here
    ''' even while a row is loaded.
    ''' </summary>
    Private Sub FrmCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "perusahaanid")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Starts in new-row mode, enables tool 3 only when preview or print is allowed, and fills the
    ''' tree.
    ''' </summary>
    Private Sub FrmCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "perusahaanid")

        Boobaru = True
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

        Ptampil()
    End Sub
    ''' <summary>
    ''' Returns the form to new-row mode: disables save and delete, clears error marks, empties
    ''' every field, sets both date pickers to now and resets every snapshot so nothing counts as
    ''' changed. Save is enabled again only when a KeyUp handler sees an edit.
    ''' </summary>
    Public Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False : TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        Boobaru = True
        TBoxkode.Text = ""
        TBoxNama.Text = ""
        DTPtgl.Value = Now
        TBoxNpwp.Text = ""
        TBoxPKP.Text = ""
        DTPpkp.Value = Now
        TBoxalamat.Text = ""
        TBoxKota.Text = ""
        TBoxPos.Text = ""
        TBoxTlp.Text = ""
        TBoxFax.Text = ""
        TBoxWeb.Text = ""
        TBoxEmail.Text = ""
        OldStrkode = "" : OldStrNama = "" : OldDTPtgl = Now : OldStrNpwp = "" : OldStrPKP = "" : OldDTPpkp = Now : OldStralamat = ""
        OldStrKota = "" : OldStrPos = "" : OldStrTlp = "" : OldStrFax = "" : OldStrWeb = "" : OldStrEmail = ""
        TBoxkode.Focus()
    End Sub
    ''' <summary>
    ''' Tool index 0 clears the form, 1 saves, 2 deletes and 4 closes the form; after 0, 1 and 2 the
    ''' tree is reloaded so it shows added or removed codes. Index 3 has no case here, so clicking
    ''' it does nothing in this handler.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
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
                Close()
        End Select
    End Sub
    ''' <summary>
    ''' A strstat of "D" deletes the row with the current code; any other value inserts or updates,
    ''' depending on Boobaru. On success it shows a message and clears the form. On failure it shows
    ''' the error and leaves the fields as typed.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Cursor = Cursors.WaitCursor
        Dim myflag As Boolean
        myflag = False
        ' At least one of the create, edit or delete rights, each stored as 1, must be granted,
        ' otherwise nothing is written.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Both checks run before the exit, so every empty required field gets its own error mark
        ' at once.
        If TBoxkode.Text.Trim = "" Then ErrProv.SetError(TBoxkode, "Kode tidak boleh kosong") : myflag = True
        If TBoxNama.Text.Trim = "" Then ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong") : myflag = True
        ' A delete in new-row mode stops silently, because no stored row has been loaded to
        ' remove.
        If myflag = True Or (Boobaru = True And strstat = "D") Then
            Cursor = Cursors.Default
            Exit Sub
        End If
        Dim mySQL1 As String
        Dim MyConn As New MySqlConnection
        Dim MyCommand1 As New MySqlCommand
        Dim tglskrg, tglpkp As String
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL1 = ""
        Try
            MyConn.Open()

            ' Dates are sent as yyyymmdd text. Prefixing a zero and taking the right two
            ' characters pads one-digit parts: month 3 gives "03", and month 11 gives "011", which
            ' becomes "11".
            tglskrg = DTPtgl.Value.Year & Strings.Right("0" & DTPtgl.Value.Month, 2) & Strings.Right("0" & DTPtgl.Value.Day, 2)
            tglpkp = DTPpkp.Value.Year & Strings.Right("0" & DTPpkp.Value.Month, 2) & Strings.Right("0" & DTPpkp.Value.Day, 2)

            ' Delete matches by code alone; the other fields play no part.
            If strstat = "D" Then
                mySQL1 = "DELETE FROM master_company WHERE `code`=@code"
                MyCommand1 = New MySqlCommand(mySQL1, MyConn)
                MyCommand1.Parameters.AddWithValue("@code", TBoxkode.Text)
                MyCommand1.ExecuteNonQuery()
            Else
                ' Insert writes every column and stamps user_edit and grpe from the current user
                ' and group.
                If Boobaru = True Then 'insert
                    mySQL1 = "INSERT INTO master_company(`user_edit`,`grpe`,`code`,`name`,`addr`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`npwp`,`dt_pkp`,`no_pkp`,`dt_born`)"
                    mySQL1 = mySQL1 + " VALUES(@usr,@grp,@code,@name,@addr,@city,@zip"
                    mySQL1 = mySQL1 + ",@phone,@fax,@website,@email,@npwp,@dt_pkp"
                    mySQL1 = mySQL1 + ",@no_pkp,@dt_born)"
                Else
                    ' The update text is built as a SET list: each field that differs from its
                    ' snapshot appends its column, with a comma when the list is not empty.
                    ' Changing only name and city, for example, gives SET
                    ' `name`=@name,`city`=@city,`user_update`=@usr,`grpu`=@grp WHERE `code`=@code.
                    If TBoxNama.Text <> OldStrNama Then
                        If mySQL1.Trim = "" Then
                            mySQL1 = "`name`=@name"
                        Else
                            mySQL1 = mySQL1 & ",`name`=@name"
                        End If
                    End If
                    ' Only the date part is compared, so a time-of-day difference in the picker
                    ' does not count as a change.
                    If DTPtgl.Value.Date <> OldDTPtgl.Date Then
                        If mySQL1.Trim = "" Then
                            mySQL1 = "`dt_born`=@dt_born"
                        Else
                            mySQL1 = mySQL1 & ",`dt_born`=@dt_born"
                        End If
                    End If
                    If TBoxNpwp.Text <> OldStrNpwp Then
                        If mySQL1.Trim = "" Then
                            mySQL1 = "`npwp`=@npwp"
                        Else
                            mySQL1 = mySQL1 & ",`npwp`=@npwp"
                        End If
                    End If
                    If TBoxPKP.Text <> OldStrPKP Then
                        If mySQL1.Trim = "" Then
                            mySQL1 = "`no_pkp`=@no_pkp"
                        Else
                            mySQL1 = mySQL1 & ",`no_pkp`=@no_pkp"
                        End If
                    End If
                    If DTPpkp.Value.Date <> OldDTPpkp.Date Then
                        If mySQL1.Trim = "" Then
                            mySQL1 = "`dt_pkp`=@dt_pkp"
                        Else
                            mySQL1 = mySQL1 & ",`dt_pkp`=@dt_pkp"
                        End If
                    End If
                    If TBoxalamat.Text <> OldStralamat Then
                        If mySQL1.Trim = "" Then
                            mySQL1 = "`addr`=@addr"
                        Else
                            mySQL1 = mySQL1 & ",`addr`=@addr"
                        End If
                    End If
                    If TBoxKota.Text <> OldStrKota Then
                        If mySQL1.Trim = "" Then
                            mySQL1 = "`city`=@city"
                        Else
                            mySQL1 = mySQL1 & ",`city`=@city"
                        End If
                    End If
                    If TBoxPos.Text <> OldStrPos Then
                        If mySQL1.Trim = "" Then
                            mySQL1 = "`zip`=@zip"
                        Else
                            mySQL1 = mySQL1 & ",`zip`=@zip"
                        End If
                    End If
                    If TBoxTlp.Text <> OldStrTlp Then
                        If mySQL1.Trim = "" Then
                            mySQL1 = "`phone`=@phone"
                        Else
                            mySQL1 = mySQL1 & ",`phone`=@phone"
                        End If
                    End If
                    If TBoxFax.Text <> OldStrFax Then
                        If mySQL1.Trim = "" Then
                            mySQL1 = "`fax`=@fax"
                        Else
                            mySQL1 = mySQL1 & ",`fax`=@fax"
                        End If
                    End If
                    If TBoxWeb.Text <> OldStrWeb Then
                        If mySQL1.Trim = "" Then
                            mySQL1 = "`website`=@website"
                        Else
                            mySQL1 = mySQL1 & ",`website`=@website"
                        End If
                    End If
                    If TBoxEmail.Text <> OldStrEmail Then
                        If mySQL1.Trim = "" Then
                            mySQL1 = "`email`=@email"
                        Else
                            mySQL1 = mySQL1 & ",`email`=@email"
                        End If
                    End If
                    ' The user_update and grpu stamps are added only when some column changed. If
                    ' none did, mySQL1 stays empty and no command runs, yet the success message
                    ' below still shows and the form is cleared.
                    If mySQL1.Trim <> "" Then
                        mySQL1 = mySQL1 & ",`user_update`=@usr,`grpu`=@grp"
                        mySQL1 = "UPDATE master_company SET " & mySQL1 & " WHERE `code`=@code"
                    End If
                End If
                ' The same full parameter set is bound for insert and update; the update text
                ' refers only to the parameters for its changed columns plus @usr, @grp and @code.
                If mySQL1.Trim <> "" Then
                    MyCommand1 = New MySqlCommand(mySQL1, MyConn)
                    MyCommand1.Parameters.AddWithValue("@usr", strusr)
                    MyCommand1.Parameters.AddWithValue("@grp", strgrp)
                    MyCommand1.Parameters.AddWithValue("@code", TBoxkode.Text)
                    MyCommand1.Parameters.AddWithValue("@name", TBoxNama.Text)
                    MyCommand1.Parameters.AddWithValue("@addr", TBoxalamat.Text)
                    MyCommand1.Parameters.AddWithValue("@city", TBoxKota.Text)
                    MyCommand1.Parameters.AddWithValue("@zip", TBoxPos.Text)
                    MyCommand1.Parameters.AddWithValue("@phone", TBoxTlp.Text)
                    MyCommand1.Parameters.AddWithValue("@fax", TBoxFax.Text)
                    MyCommand1.Parameters.AddWithValue("@website", TBoxWeb.Text)
                    MyCommand1.Parameters.AddWithValue("@email", TBoxEmail.Text)
                    MyCommand1.Parameters.AddWithValue("@npwp", TBoxNpwp.Text)
                    MyCommand1.Parameters.AddWithValue("@dt_pkp", tglpkp)
                    MyCommand1.Parameters.AddWithValue("@no_pkp", TBoxPKP.Text)
                    MyCommand1.Parameters.AddWithValue("@dt_born", tglskrg)
                    MyCommand1.ExecuteNonQuery()
                End If
            End If
            ' Reached only when every statement above completed without an exception.
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama.Text & " telah disimpan")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            ' The connection and cursor are handled here because Exit Sub skips the shared cleanup
            ' after the Try block.
            MyConn.Close()
            Cursor = Cursors.Default
            Exit Sub
        End Try
        ' Runs only when the Try succeeded. After an error the form keeps the typed input.
        MyConn.Close()
        Cursor = Cursors.Default
        Pclear()
    End Sub
    ''' <summary>
    ''' Rebuilds the tree from scratch. Each distinct code and name pair becomes a root node whose
    ''' Key is the code and whose text reads "code - name", in code order, with a NULL code or name
    ''' shown as empty. On an error the message is shown and the tree keeps any nodes added before
    ''' the failure.
    ''' </summary>
    Sub Ptampil()
        Dim MyConn3 As New MySqlConnection
        Dim mySQL3 As String
        Dim readerdb As MySqlDataReader

        MyConn3 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Cleared before the query, so a connection that fails to open leaves an empty tree rather
        ' than stale entries.
        TreeComp.Nodes.Clear()
        Try
            MyConn3.Open()
            mySQL3 = "SELECT DISTINCT `code`,`name` FROM `master_company` ORDER BY `code`"
            Dim MyCommand3 As MySqlCommand = New MySqlCommand(mySQL3, MyConn3)
            readerdb = MyCommand3.ExecuteReader
            Do While readerdb.Read()
                Dim Nodenya As New Infragistics.Win.UltraWinTree.UltraTreeNode
                Nodenya.Key = IIf(IsDBNull(readerdb("code")), "", readerdb("code"))
                Nodenya.Text = Nodenya.Key & " - " & IIf(IsDBNull(readerdb("name")), "", readerdb("name"))
                TreeComp.Nodes.Add(Nodenya)
            Loop
            readerdb.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MyConn3.Close()
    End Sub
    ''' <summary>
    ''' Enter looks the typed code up among the tree's node keys and loads it if found. Otherwise
    ''' the form switches to new-row mode with the typed code kept, and focus moves to the name box
    ''' either way. If the tree has no nodes, Enter only moves focus.
    ''' </summary>
    Private Sub TBoxkode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxkode.KeyUp
        Dim myFlag As Boolean
        Dim NodeNya As Infragistics.Win.UltraWinTree.UltraTreeNode
        Select Case e.KeyCode
            Case Keys.Enter
                If TreeComp.Nodes.Count > 0 Then
                    myFlag = False
                    For Each NodeNya In TreeComp.Nodes
                        ' Both sides are lowercased, so typing "ab" finds key "AB", but ptampil2
                        ' receives the text as typed.
                        If NodeNya.Key.ToLower = TBoxkode.Text.ToLower Then
                            ptampil2(TBoxkode.Text)
                            myFlag = True
                            Exit For
                        End If
                    Next
                    If myFlag = False Then
                        ' Only create rights enable save here; delete stays off, since no stored
                        ' row is loaded.
                        TBarM.Tools(1).SharedProps.Enabled = (intCreate = 1) : TBarM.Tools(2).SharedProps.Enabled = False
                        ErrProv.Clear()
                        Boobaru = True
                        TBoxNama.Text = ""
                        DTPtgl.Value = Now
                        TBoxNpwp.Text = ""
                        TBoxPKP.Text = ""
                        DTPpkp.Value = Now
                        TBoxalamat.Text = ""
                        TBoxKota.Text = ""
                        TBoxPos.Text = ""
                        TBoxTlp.Text = ""
                        TBoxFax.Text = ""
                        TBoxWeb.Text = ""
                        TBoxEmail.Text = ""
                        OldStrkode = "" : OldStrNama = "" : OldDTPtgl = Now : OldStrNpwp = "" : OldStrPKP = "" : OldDTPpkp = Now : OldStralamat = ""
                        OldStrKota = "" : OldStrPos = "" : OldStrTlp = "" : OldStrFax = "" : OldStrWeb = "" : OldStrEmail = ""
                    End If
                End If
                TBoxNama.Focus()
            Case Else
                ' For any other key in new-row mode, a changed code enables save when create
                ' rights are granted. For a loaded row the code identifies the row, so the edit is
                ' undone, flagged, and the box refocused.
                If TBoxkode.Text <> OldStrkode Then
                    If Boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        ErrProv.SetError(TBoxkode, "Kode tidak boleh diganti")
                        TBoxkode.Text = OldStrkode
                        TBoxkode.Focus()
                        Exit Sub
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves focus to the next field in the form's order. Any other key enables save when the
    ''' name differs from its snapshot, which needs create rights in new-row mode and edit rights
    ''' for a loaded row. The KeyUp handlers below follow the same pattern for their own fields, and
    ''' none of them disables save again if a value is typed back to its snapshot.
    ''' </summary>
    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DTPtgl.Focus()
            Case Else
                If TBoxNama.Text <> OldStrNama Then
                    If Boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The change check compares the picker's full value with only the date part of its snapshot.
    ''' </summary>
    Private Sub DTPtgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPtgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNpwp.Focus()
            Case Else
                If DTPtgl.Value <> OldDTPtgl.Date Then
                    If Boobaru = True Then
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
                    If Boobaru = True Then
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
                    If Boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    Private Sub DTPpkp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPpkp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxalamat.Focus()
            Case Else
                If DTPpkp.Value <> OldDTPpkp.Date Then
                    If Boobaru = True Then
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
                    If Boobaru = True Then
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
                    If Boobaru = True Then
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
                    If Boobaru = True Then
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
                    If Boobaru = True Then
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
                    If Boobaru = True Then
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
                    If Boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter on the last field wraps focus back to the code box, closing the field order.
    ''' </summary>
    Private Sub TBoxEmail_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxEmail.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxkode.Focus()
            Case Else
                If TBoxEmail.Text <> OldStrEmail Then
                    If Boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Loads the row for the node just selected. VB compares a string with Nothing as with an empty
    ''' string, so a node with an empty key is skipped.
    ''' </summary>
    Private Sub TreeComp_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeComp.AfterSelect
        If TreeComp.ActiveNode.Key <> Nothing Then
            ptampil2(TreeComp.ActiveNode.Key)
        End If
    End Sub
    ''' <summary>
    ''' Loads the row with the given code into the fields. Save and delete start disabled. Each row
    ''' read overwrites every field, copies the values into the snapshots, switches to edit mode and
    ''' enables delete when delete rights are granted. If no row matches, the fields, mode and
    ''' snapshots stay as they were and both tools stay disabled.
    ''' </summary>
    Public Sub ptampil2(ByVal strkey As String)
        Dim MyConn3 As New MySqlConnection
        Dim mySQL3 As String
        Dim readerdb As MySqlDataReader
        MyConn3 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools(1).SharedProps.Enabled = False : TBarM.Tools(2).SharedProps.Enabled = False
        Try
            MyConn3.Open()
            mySQL3 = "SELECT `name`,`addr`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`npwp`,`dt_pkp`,`no_pkp`,`dt_born` FROM `master_company` WHERE `code`=@code ORDER BY `code`"
            Dim MyCommand2 As MySqlCommand = New MySqlCommand(mySQL3, MyConn3)
            MyCommand2.Parameters.AddWithValue("@code", strkey)
            readerdb = MyCommand2.ExecuteReader
            Do While readerdb.Read()
                ' The code box takes the key as passed, so a code typed in a different case keeps
                ' that case.
                TBoxkode.Text = strkey
                TBoxNama.Text = IIf(IsDBNull(readerdb("name")), "", readerdb("name"))
                ' A NULL date falls back to the current time; NULL text columns become empty
                ' strings.
                DTPtgl.Value = IIf(IsDBNull(readerdb("dt_born")), Now, readerdb("dt_born"))
                TBoxNpwp.Text = IIf(IsDBNull(readerdb("npwp")), "", readerdb("npwp"))
                TBoxPKP.Text = IIf(IsDBNull(readerdb("no_pkp")), "", readerdb("no_pkp"))
                DTPpkp.Value = IIf(IsDBNull(readerdb("dt_pkp")), Now, readerdb("dt_pkp"))
                TBoxalamat.Text = IIf(IsDBNull(readerdb("addr")), "", readerdb("addr"))
                TBoxKota.Text = IIf(IsDBNull(readerdb("city")), "", readerdb("city"))
                TBoxPos.Text = IIf(IsDBNull(readerdb("zip")), "", readerdb("zip"))
                TBoxTlp.Text = IIf(IsDBNull(readerdb("phone")), "", readerdb("phone"))
                TBoxFax.Text = IIf(IsDBNull(readerdb("fax")), "", readerdb("fax"))
                TBoxWeb.Text = IIf(IsDBNull(readerdb("website")), "", readerdb("website"))
                TBoxEmail.Text = IIf(IsDBNull(readerdb("email")), "", readerdb("email"))
                ' Snapshots are taken after the controls are set, so they hold the values as the
                ' controls show them, which is what PSaved and the KeyUp handlers compare against.
                OldStrkode = TBoxkode.Text
                OldStrNama = TBoxNama.Text
                OldDTPtgl = DTPtgl.Value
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
                Boobaru = False
                If intDelete = 1 Then TBarM.Tools(2).SharedProps.Enabled = True
            Loop
            readerdb.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MyConn3.Close()
    End Sub
End Class
