' Maintains the branch's location list in the master_location table: codes, names and remarks.
' Ptampil reloads DTLokasi and stripes the grid. Activating a grid row loads it into the text
' boxes and switches to edit mode. BtnUNew or Pclear return to new-record mode. Typing enables the
' save tool, and the toolbar routes save or delete through PSaved. The boobaru flag and the Old*
' fields are the shared state: they decide whether a save inserts or updates, whether delete may
' run and whether the code box may change.
Imports MySql.Data.MySqlClient
Public Class FrmCompanyLokasi

    Private NorneMex1 As New NorneMex
    Private EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True means the boxes hold a new record, so a save inserts and delete is refused. False means
    ''' they hold a row picked from the grid.
    ''' </summary>
    Private boobaru As Boolean
    Dim mycn As New MySqlConnection
    Private mySQL As String
    Private strpes As String
    Private myCommand As MySqlCommand
    ''' <summary>
    ''' Values as last loaded from the grid or reset to empty. Edits are compared against these to
    ''' decide what changed.
    ''' </summary>
    Private OldStrkode As String
    Private OldStrnama As String
    Private OldStrrem As String

    Private Sub FrmCompanyLokasi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxKode.Focus()
    End Sub

    Private Sub FrmCompanyLokasi_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        'pengecekan hak akses terhadap current form 
        EMCorpuser1.F_frmrights(strgrp, "lokasi")
        TBarM.Tools(2).SharedProps.Enabled = False
        'pengecekan akses tombol print, edit dan baru
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        If intCreate = 1 Then
            BtnUNew.Enabled = True
        End If
    End Sub

    Private Sub FrmCompanyLokasi_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'pengecekan hak akses terhadap current form 
        EMCorpuser1.F_frmrights(strgrp, "lokasi")

        boobaru = True
        TBarM.Tools(2).SharedProps.Enabled = False
        'pengecekan akses tombol print, edit dan baru
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        If intCreate = 1 Then
            BtnUNew.Enabled = True
        End If
        Ptampil()
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tool indices are fixed: 0 clears and reloads, 1 saves, 2 deletes, 3 stays under the
        ' rights check, 4 closes. Each data action is followed by Ptampil so the grid shows the
        ' result.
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

    Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        ' boobaru turns True before TBoxKode is emptied, so the TextChanged guard lets the code
        ' box change.
        boobaru = True
        OldStrkode = ""
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        TBoxRem.Text = ""
        OldStrnama = ""
        OldStrrem = ""
        TBoxKode.Focus()
    End Sub

    Private Sub BtnUNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnUNew.Click
        ' OldStrkode is emptied before the code box, so the TextChanged guard sees matching values
        ' even while boobaru is still False from an edited row.
        OldStrkode = ""
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        TBoxRem.Text = ""
        OldStrnama = ""
        OldStrrem = ""
        boobaru = True
        ' Unlike Pclear, this enables save at once, and delete is turned off because a new record
        ' cannot be deleted.
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        TBoxKode.Focus()
    End Sub
    Sub Ptampil()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Save and delete are disabled on every reload, because no row is active right after the
        ' table is refilled.
        Me.Cursor = Cursors.WaitCursor
        Dim edr As MySqlDataReader
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' The branch is passed as a parameter, so only the current branch's locations are listed,
        ' sorted by code.
        mySQL = "select distinct `code`, `name`,`remarks` from `master_location` where `branch`=@branch order by `code`"

        Dim rowX As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim boolfirst As Boolean = False
        Dim nox As Integer
        Dim nox2 As Integer
        Dim Stringx As String = ""
        Dim kode As String
        Dim nama As String
        Dim [rem] As String

        ' nox numbers the kept rows from 1. Rows with a blank or NULL code are skipped and do not
        ' use up a number.
        nox = 0

        DTLokasi.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            edr = myCommand.ExecuteReader
            While edr.Read
                ' NULL columns become empty strings so the DataRow cells and later text
                ' comparisons never hold DBNull.
                kode = IIf(IsDBNull(edr.Item("code")) = True, "", edr.Item("code"))
                nama = IIf(IsDBNull(edr.Item("name")) = True, "", edr.Item("name"))
                [rem] = IIf(IsDBNull(edr.Item("remarks")) = True, "", edr.Item("remarks"))
                If Not kode.Trim = "" Then
                    nox = nox + 1
                    Dim dr1 As DataRow
                    dr1 = DTLokasi.NewRow()
                    dr1(0) = nox
                    dr1(1) = kode
                    dr1(2) = nama
                    dr1(3) = [rem]
                    DTLokasi.Rows.Add(dr1)
                End If
            End While
            edr.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try


        mycn.Close()

        ' After the refill, grid rows at odd positions (1, 3, 5, …) get a khaki-to-white
        ' background, and even rows keep their default look.
        For Each rowX In GrdLokasi.Rows
            nox2 = nox2 + 1
            If nox2 Mod 2 = 1 Then
                rowX.CellAppearance.BackColor = Color.Khaki
                rowX.CellAppearance.BackColor2 = Color.White
                rowX.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim bolSalah As Boolean = False
        ' Users with none of the create, edit or delete rights are stopped before any validation.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Exit Sub
        End If

        ' Both checks run before returning, so an empty code and an empty name are flagged
        ' together.
        If TBoxKode.Text.Trim = "" Then
            ErrProv.SetError(TBoxKode, "Kode tidak boleh kosong")
            bolSalah = True
        End If
        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            bolSalah = True
        End If


        ' Delete needs boobaru False, meaning a row was picked from the grid, as well as non-empty
        ' code and name.
        If bolSalah = True Or (boobaru = True And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim conn As New MySqlConnection
        Dim cmd As New MySqlCommand
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim Strupdate As String = ""

        Try
            conn.Open()
            ' Delete matches on code plus branch, the same pair used in the grid query and in the
            ' update WHERE clause.
            If strstat = "D" Then
                Dim sqldel As String
                sqldel = "DELETE FROM master_location WHERE `code`=@code and branch=@branch"
                cmd = New MySqlCommand(sqldel, conn)
                cmd.Parameters.AddWithValue("@code", TBoxKode.Text)
                cmd.Parameters.AddWithValue("@branch", strgbra)
                cmd.ExecuteNonQuery()
                '============================================================================================
                '-------------------------------- Simpan Perubahan ------------------------------------------
                '============================================================================================
            Else
                If boobaru = True Then
                    Strupdate = "INSERT INTO master_location(`user_edit`,`grpe`,`code`,`name`,`branch`,`remarks`)"
                    Strupdate = Strupdate & " VALUES(@user,@grp,@code,@name,@branch,@remarks)"

                Else
                    ' Only columns whose text differs from the loaded value are put into SET. For
                    ' example, a changed name with unchanged remarks gives "UPDATE master_location
                    ' SET `name`=@name,`user_update`=@user,`grpu`=@grp WHERE `code`=@code and
                    ' `branch`=@branch".
                    If TBoxNama.Text <> OldStrnama Then
                        If Strupdate.Trim = "" Then
                            Strupdate = "`name`=@name"
                        Else
                            Strupdate = Strupdate & ",`name`=@name"
                        End If
                    End If
                    If TBoxRem.Text <> OldStrrem Then
                        If Strupdate.Trim = "" Then
                            Strupdate = "`remarks`=@remarks"
                        Else
                            Strupdate = Strupdate & ",`remarks`=@remarks"
                        End If
                    End If
                    ' If neither the name nor the remarks changed, Strupdate stays empty, no
                    ' statement runs and the saved message still shows.
                    If Not Strupdate.Trim = "" Then
                        Strupdate = Strupdate & ",`user_update`=@user,`grpu`=@grp"
                        Strupdate = "UPDATE master_location SET " & Strupdate & " WHERE `code`=@code and `branch`=@branch"
                    End If

                End If

                If Not Strupdate.Trim = "" Then
                    ' All six parameters are added whichever statement was built. Parameters the
                    ' SQL does not name are simply not referenced.
                    cmd = New MySqlCommand(Strupdate, conn)
                    cmd.Parameters.AddWithValue("@user", strusr)
                    cmd.Parameters.AddWithValue("@grp", strgrp)
                    cmd.Parameters.AddWithValue("@code", TBoxKode.Text)
                    cmd.Parameters.AddWithValue("@name", TBoxNama.Text)
                    cmd.Parameters.AddWithValue("@branch", strgbra)
                    cmd.Parameters.AddWithValue("@remarks", TBoxRem.Text)
                    cmd.ExecuteNonQuery()
                End If

            End If
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text & " telah dihapus ")

            Else
                MessageBox.Show(TBoxNama.Text & " telah disimpan")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            conn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        conn.Close()

        Me.Cursor = Cursors.Default
        ' Clears the fields and disables save and delete again after a successful attempt; a
        ' failed one keeps the input.
        Pclear()
    End Sub
    Private Sub Grdlokasi_AfterRowActivate(sender As Object, e As System.EventArgs) Handles GrdLokasi.AfterRowActivate

        Dim strtemp As String
        ' Cell 1 holds the code, 2 the name and 3 the remarks, matching the column order DTLokasi
        ' is filled with in Ptampil.
        strtemp = GrdLokasi.ActiveRow.Cells(1).Text
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False


        ' OldStrkode is set before TBoxKode.Text, so the TextChanged guard sees matching values
        ' when the code box is refilled.
        OldStrkode = GrdLokasi.ActiveRow.Cells(1).Text
        TBoxNama.Text = GrdLokasi.ActiveRow.Cells(2).Text
        TBoxRem.Text = GrdLokasi.ActiveRow.Cells(3).Text
        TBoxKode.Text = OldStrkode
        OldStrnama = TBoxNama.Text
        OldStrrem = TBoxRem.Text

        ' From here on a save is an UPDATE and delete is allowed, until BtnUNew or Pclear sets boobaru back.
        boobaru = False

        ErrProv.Clear()
        ' Save stays disabled until the name or remarks is edited. Delete is enabled only with
        ' delete rights.
        If intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
    End Sub


    Private Sub TBoxKode_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode.KeyUp
        ' Enter moves focus in a cycle: code, then name, then remarks, then back to code.
        If e.KeyCode = Keys.Enter Then
            TBoxNama.Focus()
        End If

    End Sub

    Private Sub TBoxKode_TextChanged(sender As Object, e As System.EventArgs) Handles TBoxKode.TextChanged
        ' In edit mode the code is the row's key, so any change is reverted. Setting Text raises
        ' TextChanged again, and the second pass stops because the value then equals OldStrkode.
        If boobaru = False And TBoxKode.Text <> OldStrkode Then
            ErrProv.SetError(TBoxKode, "Kode Lokasi tidak boleh diganti")
            TBoxKode.Text = OldStrkode
            TBoxKode.Focus()
        End If
    End Sub

    Private Sub TBoxNama_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRem.Focus()
            Case Else
                ' Any key other than Enter that leaves the name different from its loaded value
                ' enables save. Create rights apply to a new record and edit rights to an existing
                ' one.
                If TBoxNama.Text <> OldStrnama Then
                    If boobaru = True Then
                        If intCreate = 1 Then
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
    Private Sub TBoxRem_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxRem.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKode.Focus()
            Case Else
                ' Same rule as for the name box: a remarks value different from OldStrrem enables
                ' save, subject to create rights in new mode or edit rights in edit mode.
                If TBoxRem.Text <> OldStrrem Then
                    If boobaru = True Then
                        If intCreate = 1 Then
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
