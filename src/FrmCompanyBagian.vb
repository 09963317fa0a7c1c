' Keeps the master_bagian table of code and name pairs. Ptampil loads the rows into DTBagian and
' shades GrdBagian, activating a grid row puts it into the text boxes for editing or deleting, and
' the new button or Pclear starts a fresh entry. The boobaru flag is True for a new entry (INSERT)
' and False once a row is activated (UPDATE or DELETE). OldStrkode and OldStrnama hold the
' activated row's values; they lock the code and show whether the name changed. Each toolbar save
' or delete runs PSaved and then reloads the grid with Ptampil.
Imports MySql.Data.MySqlClient
Public Class FrmCompanyBagian
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Code of the activated row, or empty in new mode; TBoxKode_TextChanged puts the code box back
    ''' to this value.
    ''' </summary>
    Dim OldStrkode As String
    ''' <summary>
    ''' Name of the activated row; PSaved and TBoxNama_KeyUp compare the current name with it.
    ''' </summary>
    Dim OldStrnama As String

    Private Sub FrmCompanyBagian_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxKode.Focus()
    End Sub

    Private Sub FrmCompanyBagian_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Rights are read again each time the form gets focus, before the NorneMexMod flags below
        ' are checked. Delete stays off until a row is activated.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "Bagian")

        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        ' BtnUNew is only ever switched on here, never off, so an enabled state from earlier
        ' stays.
        If NorneMexMod.intCreate = 1 Then
            BtnUNew.Enabled = True
        End If
    End Sub

    Private Sub FrmCompanyBagian_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Same rights refresh as in GotFocus, plus new mode is set before the first grid load.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "Bagian")
        boobaru = True
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        If NorneMexMod.intCreate = 1 Then
            BtnUNew.Enabled = True
        End If
        Call Ptampil()
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Index 3 (preview/print) has no case, so clicking it does nothing here. Save and delete
        ' reload the grid even when PSaved returns early on a failed check.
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

    ''' <summary>
    ''' Unlike BtnUNew_Click, this leaves save disabled, so save waits until a key is typed in the
    ''' name box.
    ''' </summary>
    Public Sub Pclear()
        Me.TBarM.Tools(1).SharedProps.Enabled = False
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        ' boobaru must be True before TBoxKode is cleared; otherwise TextChanged would compare ""
        ' with the old code and put the old code back.
        boobaru = True
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        OldStrkode = ""
        OldStrnama = ""
        TBoxKode.Focus()
    End Sub

    Private Sub BtnUNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNew.Click
        boobaru = True
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        OldStrkode = ""
        OldStrnama = ""
        boobaru = True
        ' A fresh entry can be saved straight away, without the name key-up check.
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        TBoxKode.Focus()
    End Sub

    Sub Ptampil()
        Me.TBarM.Tools(1).SharedProps.Enabled = False
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        ' DISTINCT is applied to the code and name pair, so one code stored with two names would
        ' show as two grid rows.
        mySQL = "select distinct `code`, `name` from `master_bagian` order by `code`"
        Dim ur As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim i, x As Integer
        Dim rd As MySqlDataReader
        Dim strkode As String
        Dim strnama As String
        Dim drBaru As DataRow
        i = 0

        'Biar Datasetnya tdk double isi nya
        DTBagian.Rows.Clear()

        Try
            mycn.Open()

            myCommand = New MySqlCommand(mySQL, mycn)
            rd = myCommand.ExecuteReader

            While rd.Read
                strkode = IIf(IsDBNull(rd("code")), "", rd("code"))
                strnama = IIf(IsDBNull(rd("name")), "", rd("name"))
                ' Rows with a blank code are skipped, and i counts only the kept rows. With codes
                ' "A", "", "B" the grid gets 1/A and 2/B, with no gap in the numbers.
                If strkode.Trim <> "" Then
                    i = i + 1
                    drBaru = DTBagian.NewRow
                    drBaru(0) = i
                    drBaru(1) = strkode
                    drBaru(2) = strnama
                    DTBagian.Rows.Add(drBaru)
                End If
            End While
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try

        mycn.Close()

        '-----untuk warna di grid setiap baris--------'
        For Each ur In GrdBagian.Rows
            ' x starts at 0, so the 1st, 3rd and 5th rows get the khaki gradient and even rows
            ' keep the default look.
            x = x + 1
            If x Mod 2 = 1 Then
                ur.CellAppearance.BackColor = Color.Khaki
                ur.CellAppearance.BackColor2 = Color.White
                ur.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim mTrue As Boolean = False

        ' This stops only when the create, edit and delete flags are all 0. If any one is set, the
        ' method goes on whatever strstat is.
        If NorneMexMod.intCreate = 0 And NorneMexMod.intEdit = 0 And NorneMexMod.intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Both fields are checked, also for delete, and mTrue collects the failures so both boxes
        ' can show an error in one pass.
        If TBoxKode.Text.Trim = "" Then
            ErrProv.SetError(TBoxKode, "Kode tidak boleh kosong")
            mTrue = True
        End If

        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            mTrue = True
        End If

        ' A delete asked for in new mode has no stored row to remove, so it returns without a
        ' message.
        If mTrue = True Or (boobaru = True And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' This local connection hides the form-level mycn that Ptampil uses.
        Dim mycn As New MySqlConnection
        Dim Cmd As New MySqlCommand
        Dim SqlQ As String
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        SqlQ = ""

        Try
            mycn.Open()
            If strstat = "D" Then
                SqlQ = "DELETE FROM master_bagian WHERE `code`=@code"
                Cmd = New MySqlCommand(SqlQ, mycn)
                Cmd.Parameters.AddWithValue("@code", TBoxKode.Text)
                Cmd.ExecuteNonQuery()
            Else
                If boobaru = True Then
                    SqlQ = "INSERT INTO master_bagian(`user_edit`,`grpe`,`code`,`name`)"
                    SqlQ = SqlQ + " VALUES(@usr,@grp,@code,@name)"
                Else
                    ' The code cannot change on an update because TextChanged locks it, so only
                    ' the name is compared. If the old and new name are both "Gudang", SqlQ stays
                    ' empty, no command runs and the saved message still appears.
                    If TBoxNama.Text <> OldStrnama Then
                        If SqlQ.Trim = "" Then
                            SqlQ = "`name`=@name"
                        Else
                            SqlQ = SqlQ & ",`name`=@name"
                        End If
                    End If

                    If SqlQ.Trim <> "" Then
                        ' Updates write user_update and grpu, while the INSERT above writes
                        ' user_edit and grpe.
                        SqlQ = SqlQ & ",`user_update`=@usr,`grpu`=@grp"
                        SqlQ = "UPDATE master_bagian SET " & SqlQ & " WHERE `code`=@code"
                    End If
                End If

                If SqlQ.Trim <> "" Then
                    Cmd = New MySqlCommand(SqlQ, mycn)
                    ' All four parameters are added for both INSERT and UPDATE. The UPDATE text
                    ' uses @usr, @grp, @code and @name, so none are left unbound.
                    Cmd.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                    Cmd.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    Cmd.Parameters.AddWithValue("@code", TBoxKode.Text)
                    Cmd.Parameters.AddWithValue("@name", TBoxNama.Text)
                    Cmd.ExecuteNonQuery()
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
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        mycn.Close()
        Me.Cursor = Cursors.Default
        ' After a successful save or delete, the form goes back to new mode with empty boxes.
        Pclear()
    End Sub

    Private Sub GrdBagian_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdBagian.AfterRowActivate
        Dim strkode As String = GrdBagian.ActiveRow.Cells(1).Text
        Me.TBarM.Tools(1).SharedProps.Enabled = False
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        ' OldStrkode is set before TBoxKode.Text, so the TextChanged handler sees a matching value
        ' and does not revert or flag the new code.
        OldStrkode = GrdBagian.ActiveRow.Cells(1).Text
        TBoxNama.Text = GrdBagian.ActiveRow.Cells(2).Text
        TBoxKode.Text = OldStrkode
        OldStrnama = TBoxNama.Text
        boobaru = False
        ErrProv.Clear()
        ' Delete becomes available only after a row is chosen, and only with the delete right.
        If NorneMexMod.intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
    End Sub

    Private Sub TBoxKode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxNama.Focus()
        End If

    End Sub

    Private Sub TBoxKode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxKode.TextChanged
        ' Putting back OldStrkode fires this handler again, but the text then matches, so it stops
        ' after one pass.
        If boobaru = False And TBoxKode.Text <> OldStrkode Then
            ErrProv.SetError(TBoxKode, "Kode Bagian tidak boleh diganti")
            TBoxKode.Text = OldStrkode
            TBoxKode.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        ' Enter is ignored so that leaving the code box with Enter does not count as a name edit.
        Select Case e.KeyCode
            Case Is = Keys.Enter
                Exit Sub
            Case Else
                ' Save is enabled with the right that matches the mode: create for a new entry,
                ' edit for an activated row. Typing the name back to its old value does not
                ' disable save again.
                If TBoxNama.Text <> OldStrnama Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                    Exit Sub
                End If
        End Select
    End Sub
End Class
