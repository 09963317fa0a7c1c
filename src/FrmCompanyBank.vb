''' <summary>
''' Maintains the current branch's bank list. Ptampil loads master_bank rows into DTBank, which
''' backs GrdBank; activating a row copies it into the text boxes, and PSaved writes an insert, a
''' partial update or a delete back. State is shared through boobaru and the Old* snapshot fields:
''' boobaru is True for a new entry and False once a grid row is loaded, and the snapshots let the
''' key handlers and PSaved spot edited fields. Toolbar tool 1 acts as Save and tool 2 as Delete,
''' and each is enabled only when the NorneMexMod rights flags allow it. Every toolbar action ends
''' by reloading the list through Ptampil.
''' </summary>
Public Class FrmCompanyBank
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True means the boxes hold a new entry, so PSaved inserts and refuses to delete; only
    ''' GrdBank_AfterRowActivate sets it to False, which locks the code and turns saves into
    ''' UPDATEs.
    ''' </summary>
    Dim boobaru As Boolean
    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    Dim mySQL, strpes As String
    Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Values of the last activated row, compared against the boxes to decide whether Save may be
    ''' enabled and which columns an UPDATE sets.
    ''' </summary>
    Dim OldStrkode, OldStrnama, OldStrrem, OldStrNoRek As String

    Private Sub FrmCompanyBank_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNama.Focus()
    End Sub
    Private Sub FrmCompanyBank_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Repeats the rights check from Load each time the form gets focus; the checks below read
        ' intPreview, intPrint and intCreate. Delete stays off until a row is activated, and no
        ' shown code disables BtnUNew once it is on.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "bank")
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
        If NorneMexMod.intCreate = 1 Then
            BtnUNew.Enabled = True
        End If
    End Sub
    Private Sub FrmCompanyBank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "bank")
        boobaru = True
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
        If NorneMexMod.intCreate = 1 Then
            BtnUNew.Enabled = True
        End If
        Ptampil()
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tool indexes are fixed positions: 0 clears, 1 saves, 2 deletes and 4 closes; a click on
        ' index 3 does nothing in this handler.
        Select Case e.Tool.Index
            Case 0 '"new"
                Pclear()
                Ptampil()
            Case 1 '"save"
                ' The list reloads even when PSaved stopped early or failed.
                PSaved("")
                Ptampil()
            Case 2 '"delete"
                PSaved("D")
                Ptampil()
            Case 4 '"exit"
                Me.Close()
        End Select
    End Sub
    Sub Pclear()
        ' Save is disabled here as well as Delete, so after clearing it comes back only when a
        ' key-up handler sees text that differs from the emptied snapshots.
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ErrProv.Clear()


        ' boobaru must be True before TBoxKode is emptied; otherwise TBoxKode_TextChanged would
        ' see a changed code on an existing row and restore the old one.
        boobaru = True
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        TBoxRem.Text = ""
        TBoxNorek.Text = ""
        OldStrkode = ""
        OldStrnama = ""
        OldStrrem = ""
        OldStrNoRek = ""
        TBoxNama.Focus()

    End Sub

    ''' <summary>
    ''' Starts a new entry. Like Pclear, this sets boobaru to True; unlike Pclear, it also enables Save.
    ''' </summary>
    Private Sub BtnUNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNew.Click
        ' Same ordering as in Pclear: the new-entry flag is set first so that clearing TBoxKode
        ' does not trigger the code lock.
        boobaru = True
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        TBoxRem.Text = ""
        TBoxNorek.Text = ""
        OldStrkode = ""
        OldStrnama = ""
        OldStrrem = ""
        OldStrNoRek = ""
        TBarM.Tools.Item(1).SharedProps.Enabled = True
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ErrProv.Clear()
        TBoxNama.Focus()
    End Sub
    ''' <summary>
    ''' Rebuilds DTBank from the database and restripes the grid; Save and Delete are turned off
    ''' because no row is active after the reload.
    ''' </summary>
    Sub Ptampil()

        Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim Strbg As Boolean = False
        Dim Intno, Introw As Integer
        Dim intIndex As Integer = 0
        Dim mydr As MySql.Data.MySqlClient.MySqlDataReader
        Dim Strkode, Strnama As String
        Dim DR As DataRow

        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Cursor = Cursors.WaitCursor


        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        ' Every read and write on this form is limited to the current branch, NorneMexMod.strgbra.
        mySQL = "select distinct `code`, `name`,`remarks`,`norek` from `master_bank` where `branch`=@branch order by `code`"
        Intno = 0
        ' The table is emptied before the query, so a failed query leaves an empty grid instead of
        ' stale rows.
        DTBank.Rows.Clear()
        Try
            mycn.Open()

            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            mydr = myCommand.ExecuteReader()
            While mydr.Read()
                ' Null codes become "" and blank or whitespace codes are skipped, so Intno counts
                ' only kept rows; for example, codes "B01", null and "B02" get numbers 1 and 2.
                Strkode = IIf(IsDBNull(mydr("code")) = True, "", mydr("code"))
                If Strkode.Trim <> "" Then
                    Intno = Intno + 1
                    DR = DTBank.NewRow
                    ' Column order (number, code, name, remarks, account number) must match the
                    ' cell indexes that GrdBank_AfterRowActivate reads.
                    DR(0) = Intno
                    DR(1) = Strkode
                    DR(2) = IIf(IsDBNull(mydr("name")) = True, "", mydr("name"))
                    DR(3) = IIf(IsDBNull(mydr("remarks")) = True, "", mydr("remarks"))
                    DR(4) = IIf(IsDBNull(mydr("norek")) = True, "", mydr("norek"))
                    DTBank.Rows.Add(DR)
                End If
            End While
            mydr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Sits outside the Try, so the connection is closed on both success and error.
        mycn.Close()

        For Each Row In GrdBank.Rows
            intIndex = intIndex + 1
            ' intIndex is 1 for the first row, so rows 1, 3, 5 and so on get the khaki-to-white
            ' look, and even rows keep their default appearance.
            If intIndex Mod 2 = 1 Then
                Row.CellAppearance.BackColor = Color.Khaki
                Row.CellAppearance.BackColor2 = Color.White
                Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' strstat "D" deletes the loaded row; any other value inserts or updates depending on boobaru.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Dim myTrans As MySql.Data.MySqlClient.MySqlTransaction
        Dim mycn1 As New MySql.Data.MySqlClient.MySqlConnection
        Dim didok As Boolean
        Dim MyCommand1 As New MySql.Data.MySqlClient.MySqlCommand
        Dim mysqlstring As String

        Cursor = Cursors.WaitCursor
        didok = False

        ' The user needs at least one of the create, edit or delete rights to write anything.
        If NorneMexMod.intCreate = 0 And NorneMexMod.intEdit = 0 And NorneMexMod.intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Exit Sub
        End If
        ' The code is required only for an existing row, because the INSERT below does not supply
        ' a code column.
        If TBoxKode.Text.Trim = "" And boobaru = False Then
            ErrProv.SetError(TBoxKode, "Kode tidak boleh kosong")
            didok = True
        End If
        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            didok = True
        End If

        ' A delete with no row loaded (boobaru True) returns without a message.
        If didok = True Or (boobaru = True And strstat = "D") Then
            Cursor = Cursors.Default
            Exit Sub
        End If


        mycn1 = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        mysqlstring = ""
        Try
            mycn1.Open()

            If strstat = "D" Then
                mysqlstring = "DELETE FROM master_bank WHERE `code`=@code" & _
                    " and `branch`=@branch"
                MyCommand1 = New MySql.Data.MySqlClient.MySqlCommand(mysqlstring, mycn1)
                MyCommand1.Parameters.AddWithValue("@code", TBoxKode.Text)
                MyCommand1.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                MyCommand1.ExecuteNonQuery()
            Else
                If boobaru = True Then
                    ' New rows get user, group and branch from the module; name, remarks and
                    ' account number come from the boxes.
                    mysqlstring = "INSERT INTO master_bank(`user_edit`,`grpe`,`branch`,`name`,`remarks`,`norek`)"
                    mysqlstring = mysqlstring & " VALUES(@user,@grp,@branch,@name,@remarks,@norek)"
                Else
                    ' Builds a SET list of changed columns only; if just the remarks changed, the
                    ' result is "UPDATE master_bank SET
                    ' `remarks`=@remarks,`user_update`=@user,`grpu`=@grp WHERE `code`=@code and
                    ' `branch`=@branch".
                    If TBoxNama.Text <> OldStrnama Then
                        If mysqlstring.Trim = "" Then
                            mysqlstring = "`name`=@name"
                        Else
                            mysqlstring = mysqlstring & ",`name`=@name"
                        End If
                    End If
                    If TBoxRem.Text <> OldStrrem Then
                        If mysqlstring.Trim = "" Then
                            mysqlstring = "`remarks`=@remarks"
                        Else
                            mysqlstring = mysqlstring & ",`remarks`=@remarks"
                        End If
                    End If
                    If TBoxNorek.Text <> OldStrNoRek Then
                        If mysqlstring.Trim = "" Then
                            mysqlstring = "`norek`=@norek"
                        Else
                            mysqlstring = mysqlstring & ",`norek`=@norek"
                        End If
                    End If

                    ' When nothing changed, mysqlstring stays empty, no command runs and the
                    ' success message below still shows.
                    If mysqlstring.Trim <> "" Then
                        mysqlstring = mysqlstring & ",`user_update`=@user,`grpu`=@grp"
                        mysqlstring = "UPDATE master_bank SET " & mysqlstring & " WHERE `code`=@code" & _
                            " and `branch`=@branch"
                    End If
                End If

                If mysqlstring.Trim <> "" Then
                    MyCommand1 = New MySql.Data.MySqlClient.MySqlCommand(mysqlstring, mycn1)
                    ' All seven parameters are added whatever the statement is, so the INSERT and
                    ' UPDATE share one parameter block.
                    MyCommand1.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                    MyCommand1.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    MyCommand1.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    MyCommand1.Parameters.AddWithValue("@name", TBoxNama.Text)
                    MyCommand1.Parameters.AddWithValue("@remarks", TBoxRem.Text)
                    MyCommand1.Parameters.AddWithValue("@norek", TBoxNorek.Text)
                    MyCommand1.Parameters.AddWithValue("@code", TBoxKode.Text)
                    MyCommand1.ExecuteNonQuery()
                End If
            End If

            strpes = ""

            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama.Text & " telah disimpan")
            End If

        Catch myerror As Exception
            ' The connection is closed here because Exit Sub skips the Close after the Try.
            MessageBox.Show("Error code: " & myerror.Message)
            mycn1.Close()
            Cursor = Cursors.Default
            Exit Sub
        End Try
        mycn1.Close()

        Cursor = Cursors.Default
        ' Reached only after a successful attempt; a failed one keeps the input. Pclear sets
        ' boobaru to True, so the cleared form starts a new entry.
        Pclear()
    End Sub
    ''' <summary>
    ''' Loads the activated row into the boxes and snapshots, and switches the form to editing an
    ''' existing row.
    ''' </summary>
    Private Sub GrdBank_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdBank.AfterRowActivate
        Dim Strkode As String = GrdBank.ActiveRow.Cells(1).Text

        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ' OldStrkode is updated before TBoxKode.Text is set, so TBoxKode_TextChanged finds the new
        ' code equal to the snapshot and does not revert it, even while boobaru is still False
        ' from a previous row.
        OldStrkode = GrdBank.ActiveRow.Cells(1).Text
        TBoxNama.Text = GrdBank.ActiveRow.Cells(2).Text
        TBoxRem.Text = GrdBank.ActiveRow.Cells(3).Text
        TBoxNorek.Text = GrdBank.ActiveRow.Cells(4).Text

        TBoxKode.Text = OldStrkode
        OldStrnama = TBoxNama.Text
        OldStrrem = TBoxRem.Text
        OldStrNoRek = TBoxNorek.Text

        boobaru = False
        ErrProv.Clear()
        ' Save stays off here; it turns on only once a key-up handler sees an edited field.
        If NorneMexMod.intDelete = 1 Then
            TBarM.Tools.Item(2).SharedProps.Enabled = True
        End If
    End Sub
    Private Sub TBoxKode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode.KeyUp
        ' Enter moves focus from the code box to the name box; the other boxes cycle name, account
        ' number, remarks and back to name.
        If e.KeyCode = Keys.Enter Then
            TBoxNama.Focus()

        End If
    End Sub

    Private Sub TBoxKode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxKode.TextChanged
        ' Locks the code of an existing row. Restoring the old text fires this handler again, but
        ' the text then equals OldStrkode, so it does not loop.
        If boobaru = False And TBoxKode.Text <> OldStrkode Then
            ErrProv.SetError(TBoxKode, "Kode Bank tidak boleh diganti")
            TBoxKode.Text = OldStrkode
            TBoxKode.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNorek.Focus()
            Case Else
                ' Save is enabled on the first key that leaves the name different from the
                ' snapshot, using the create right for new entries and the edit right for existing
                ' ones; no handler disables it if the text is changed back.
                If TBoxNama.Text <> OldStrnama Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If

        End Select
    End Sub

    Private Sub TBoxNorek_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNorek.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRem.Focus()
            Case Else
                ' Same enabling rule as the name box, applied to the account number against
                ' OldStrNoRek.
                If TBoxNorek.Text <> OldStrNoRek Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If

        End Select
    End Sub
    Private Sub TBoxRem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRem.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNama.Focus()
            Case Else
                ' Same enabling rule, applied to the remarks against OldStrrem; Enter here returns
                ' focus to the name box.
                If TBoxRem.Text <> OldStrrem Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If

        End Select
    End Sub
End Class
