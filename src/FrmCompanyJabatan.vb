' Maintains the master_Jabatan table through a form with a grid and two text boxes, for code and
' name. Ptampil reloads every non-blank row into DTJabatan and stripes the grid. Picking a grid
' row copies its code and name into the boxes and clears boobaru. New and Clear set boobaru back
' to True and blank the boxes. PSaved inserts when boobaru is True, updates only the name
' otherwise, or deletes by code, then clears the form. Toolbar tools 1 and 2 are Save and Delete,
' and each handler re-enables them only when the user's rights allow.
Imports MySql.Data.MySqlClient
Public Class FrmCompanyJabatan
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the boxes hold a record that is not yet stored, and False once a grid row has
    ''' been loaded. It decides insert versus update in PSaved, and whether TBoxKode is locked.
    ''' </summary>
    Dim boobaru As Boolean
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Code and name as they were when the grid row was picked. The name is compared to detect
    ''' edits, and the code is restored if the user changes it.
    ''' </summary>
    Dim OldStrkode As String
    Dim OldStrnama As String
    Private Sub FrmCompanyJabatan_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TBoxKode.Focus()
    End Sub

    Private Sub FrmCompanyJabatan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' The right flags are read from NorneMexMod only after this call, each time the form
        ' regains focus, as Load does too.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "Jabatan")
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        If NorneMexMod.intCreate = 1 Then
            BtnUNew.Enabled = True
        End If

    End Sub

    Private Sub FrmCompanyJabatan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "Jabatan")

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

    ''' <summary>
    ''' Tool 3 is only enabled or disabled elsewhere and has no case here. Every data action reloads
    ''' the grid afterwards, even when the save or delete was rejected.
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
    ''' <summary>
    ''' boobaru is set before the code box is blanked, so TBoxKode_TextChanged does not treat the
    ''' blank as a forbidden code change and restore the old code.
    ''' </summary>
    Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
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
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        TBoxKode.Focus()
    End Sub

    ''' <summary>
    ''' Uses the form-level connection and command. Any reader error is shown, and the rows read
    ''' before it stay in DTJabatan.
    ''' </summary>
    Sub Ptampil()

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        mySQL = "select distinct `code`, `name` from `master_Jabatan` order by `code`"

        Dim rd As MySqlDataReader
        Dim myGrd As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim BColor As Boolean = False
        Dim intRow As Integer
        Dim intkodeitem As String = ""
        Dim StrKode As String
        Dim Strname As String
        Dim i As Integer = 0
        Dim Drr As DataRow
        DTJabatan.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            rd = myCommand.ExecuteReader
            While rd.Read
                ' A NULL code or name becomes an empty string, and rows whose code is blank after
                ' trimming are skipped. For stored codes "", "A1" and "B2", only A1 and B2 are
                ' kept, numbered 1 and 2, so the number column has no gaps.
                StrKode = IIf(IsDBNull(rd.Item("code")), "", rd.Item("code"))
                Strname = IIf(IsDBNull(rd.Item("name")), "", rd.Item("name"))
                If StrKode.Trim = "" Then Continue While
                i += 1
                Drr = DTJabatan.NewRow
                Drr(0) = i
                Drr(1) = StrKode
                Drr(2) = Strname
                DTJabatan.Rows.Add(Drr)

            End While


            rd.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()

        ' intRow counts from 1, so rows 1, 3, 5 and so on get the khaki gradient, while even rows
        ' keep the grid's default look.
        For Each myGrd In GrdJabatan.Rows
            intRow += 1
            If intRow Mod 2 = 1 Then
                myGrd.CellAppearance.BackColor = Color.Khaki
                myGrd.CellAppearance.BackColor2 = Color.White
                myGrd.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If

        Next
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub PSaved(ByVal strstat As String)

        Cursor = Cursors.WaitCursor
        Dim boolcek As Boolean = False

        ' Refuses only when the user has none of the three rights. A user with any single right
        ' passes this check, whatever strstat asks for.
        If NorneMexMod.intCreate = 0 And NorneMexMod.intEdit = 0 And NorneMexMod.intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Cursor = Cursors.Default
            Exit Sub
        End If
        If TBoxKode.Text.Trim = "" Then
            ErrProv.SetError(TBoxKode, "Kode tidak boleh kosong")
            boolcek = True
        End If
        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            boolcek = True
        End If


        ' And binds tighter than Or, so this reads boolcek Or (boobaru And strstat = "D"). An
        ' empty box always stops the save, and a delete is also refused when no existing row is
        ' selected. A delete likewise needs a non-empty name.
        If boolcek Or boobaru And strstat = "D" Then
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' These locals shadow the form-level connection and command, which Ptampil keeps using.
        Dim mycn As New MySqlConnection
        Dim myCommand As New MySqlCommand


        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Dim strsql As String = ""

        Try

            mycn.Open()

            If strstat = "D" Then

                strsql = "DELETE FROM master_Jabatan WHERE `code`=@code"
                myCommand = New MySqlCommand(strsql, mycn)
                myCommand.Parameters.AddWithValue("@code", TBoxKode.Text)
                myCommand.ExecuteNonQuery()

            Else

                If boobaru = True Then

                    strsql = "INSERT INTO master_Jabatan(`user_edit`,`grpe`,`code`,`name`)"
                    strsql = strsql & " VALUES(@user,@grp,@code,@name)"
                Else

                    ' strsql always starts empty here, so the only possible statement is "UPDATE
                    ' master_Jabatan SET `name`=@name,`user_update`=@user,`grpu`=@grp WHERE
                    ' `code`=@code". If the name is unchanged, no statement runs, yet the success
                    ' message and Pclear below still follow.
                    If Not (TBoxNama.Text = OldStrnama) Then
                        If strsql.Trim = "" Then
                            strsql = "`name`=@name"
                        Else
                            strsql = strsql & ",`name`=@name"
                        End If
                    End If

                    If strsql.Trim <> "" Then
                        strsql = strsql & ",`user_update`=@user,`grpu`=@grp"
                        strsql = "UPDATE master_Jabatan SET " & strsql & " WHERE `code`=@code"
                    End If
                End If
                If strsql.Trim <> "" Then
                    myCommand = New MySqlCommand(strsql, mycn)
                    ' All four parameters are added for every statement. The UPDATE, for one, uses
                    ' all of them, since the row is still matched by @code.
                    myCommand.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@code", TBoxKode.Text)
                    myCommand.Parameters.AddWithValue("@name", TBoxNama.Text)
                    myCommand.ExecuteNonQuery()
                End If

            End If
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama.Text & " telah disimpan")
            End If

        Catch myerror As Exception
            ' On failure the method leaves without calling Pclear, so the entered code and name
            ' stay in the boxes for another try.
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Cursor = Cursors.Default
            Exit Sub

        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default

        ' Every successful save or delete ends by blanking the inputs and disabling Save and Delete.
        Call Pclear()
    End Sub

    Private Sub GrdJabatan_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdJabatan.AfterRowActivate
        Dim strkode As String

        strkode = Me.GrdJabatan.ActiveRow.Cells(1).Text
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' OldStrkode is set before TBoxKode.Text. If it were set after, and boobaru were still
        ' False from an earlier row, TextChanged would see a mismatch and restore the previous
        ' row's code.
        OldStrkode = Me.GrdJabatan.ActiveRow.Cells(1).Text
        TBoxNama.Text = Me.GrdJabatan.ActiveRow.Cells(2).Text
        TBoxKode.Text = OldStrkode
        OldStrnama = TBoxNama.Text
        boobaru = False
        ErrProv.Clear()
        ' Save stays disabled until the name is edited, while Delete is offered at once if the
        ' user may delete.
        If NorneMexMod.intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
    End Sub

    Private Sub TBoxKode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxNama.Focus()

        End If
    End Sub

    Private Sub TBoxKode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxKode.TextChanged
        ' Setting Text back to OldStrkode raises this event again. The texts then match, so the
        ' handler ends without a loop.
        If Not boobaru And Not TBoxKode.Text = OldStrkode Then
            ErrProv.SetError(TBoxKode, "Kode Jabatan tidak boleh diganti")
            TBoxKode.Text = OldStrkode
            TBoxKode.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        ' Enter does nothing. Any other key enables Save if the name differs from the loaded name
        ' and the user has the Create or Edit right that fits boobaru. Save is not disabled again
        ' if the text is typed back to the original.
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If Not (TBoxNama.Text = OldStrnama) Then
                    If boobaru Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
End Class
