' Maintains a department master list in a MySQL table. The grid is filled from master_department,
' and activating a grid row copies its code and name into the two text boxes, where the toolbar
' can save or delete that record. The boobaru flag switches between insert mode (after load, clear
' or new) and edit mode (after a row is activated). OldStrkode and OldStrnama keep the values as
' loaded, so the code can lock the code field and spot name changes. Rights flags from NorneMexMod
' decide which tools and buttons are enabled, and every toolbar save or delete is followed by a
' full reload of the grid.
Imports MySql.Data.MySqlClient
Public Class FrmGLDep
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True means the text boxes hold a new record to insert; False means they hold an existing row
    ''' being edited, whose code is locked.
    ''' </summary>
    Dim boobaru As Boolean
    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Snapshot of the code and name as loaded from the grid (empty in insert mode), compared
    ''' against the text boxes to lock the code and detect name edits.
    ''' </summary>
    Dim OldStrkode As String
    Dim OldStrnama As String

    Private Sub FrmGLDep_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxKode.Focus()
    End Sub

    ''' <summary>
    ''' The rights flags live in NorneMexMod, so they are loaded again for "MasterGL4" whenever this
    ''' form gets focus.
    ''' </summary>
    Private Sub FrmGLDep_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        'Pengaturan Security Disini
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "MasterGL4")
        ' Delete stays off until a grid row is activated.
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then TBarM.Tools(3).SharedProps.Enabled = True Else TBarM.Tools(3).SharedProps.Enabled = False
        If NorneMexMod.intCreate = 1 Then BtnUNew.Enabled = True
    End Sub

    Private Sub FrmGLDep_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "MasterGL4")
        ' Starts in insert mode, so a save before any row is selected becomes an insert.
        boobaru = True

        TBarM.Tools(2).SharedProps.Enabled = False

        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then TBarM.Tools(3).SharedProps.Enabled = True Else TBarM.Tools(3).SharedProps.Enabled = False
        If NorneMexMod.intCreate = 1 Then BtnUNew.Enabled = True

        Ptampil()
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Save and delete both reload the grid afterwards even when PSaved failed, since PSaved
        ' shows its own errors instead of throwing.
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
    ''' boobaru is set to True, so the next save inserts a new row.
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


    ''' <summary>
    ''' Unlike Pclear, this enables Save at once, so an empty form can be submitted and PSaved then
    ''' flags the blank fields.
    ''' </summary>
    Private Sub BtnUNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNew.Click
        boobaru = True
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        OldStrkode = ""
        OldStrnama = ""
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        TBoxKode.Focus()
    End Sub

    Sub Ptampil()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        ' DISTINCT drops rows repeating the same code and name pair; ordering by code fixes both
        ' the grid order and the numbering.
        mySQL = "select distinct `code`, `name` from `master_department` order by `code`"
        Dim bgcl As Boolean = False
        Dim i As Integer
        Dim holderok As MySqlDataReader
        Dim X As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim holder As Integer
        Dim KodeJbt As String = ""
        Dim strnama As String
        Dim strkode As String

        i = 0
        DTJabatan.Rows.Clear()

        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)

            holderok = myCommand.ExecuteReader
            Do While holderok.Read()
                strkode = IIf(IsDBNull(holderok("code")), "", holderok("code"))
                strnama = IIf(IsDBNull(holderok("name")), "", holderok("name"))

                ' Rows with a blank or NULL code are skipped and use no number, so the first
                ' column counts kept rows from 1: codes "", "A", "B" give A=1 and B=2.
                If Not strkode.Trim = "" Then
                    Dim r As DataRow
                    i = i + 1

                    r = DTJabatan.NewRow
                    r.Item(0) = i
                    r.Item(1) = strkode
                    r.Item(2) = strnama

                    DTJabatan.Rows.Add(r)
                End If
            Loop

            holderok.Close()

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)

        End Try
        mycn.Close()

        ' Shades rows by position: holder counts from 1, so rows 1, 3 and 5 get the khaki gradient
        ' and even rows keep the default look.
        For Each X In GrdJabatan.Rows
            holder = holder + 1
            If holder Mod 2 = 1 Then
                X.CellAppearance.BackColor = Color.Khaki
                X.CellAppearance.BackColor2 = Color.White
                X.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim blerror As Boolean = False

        ' Blocks only when the group has none of the create, edit or delete rights; any one of
        ' them lets the call go on to validation.
        If NorneMexMod.intCreate = 0 And NorneMexMod.intEdit = 0 And NorneMexMod.intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Both fields are checked before exiting, so both errors show at once.
        If TBoxKode.Text.Trim = "" Then
            ErrProv.SetError(TBoxKode, "Kode tidak boleh kosong")
            blerror = True
        End If

        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            blerror = True
        End If

        ' And binds tighter than Or, so this exits on a validation error, or on a delete request
        ' in insert mode, where no stored row is selected.
        If blerror Or boobaru And strstat = "D" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' This local connection shadows the form-level mycn used by Ptampil.
        Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
        Dim mycm As New MySql.Data.MySqlClient.MySqlCommand

        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Dim strsaved As String = ""

        Try
            mycn.Open()

            If strstat = "D" Then   'kalau delete
                strsaved = "DELETE FROM master_department WHERE `code`=@code"
                mycm = New MySqlCommand(strsaved, mycn)
                ' The row is found by the text box, which in edit mode is held equal to the loaded
                ' code by TBoxKode_TextChanged.
                mycm.Parameters.AddWithValue("@code", TBoxKode.Text)
                mycm.ExecuteNonQuery()
            Else
                If boobaru = True Then
                    strsaved = "INSERT INTO master_department(`user_edit`,`grpe`,`code`,`name`)"
                    strsaved = strsaved & " VALUES(@user,@grp,@code,@name)"
                Else
                    ' Only the name can differ from the stored row, so an unchanged name leaves
                    ' strsaved empty and no statement runs, though the saved message still shows.
                    If Not TBoxNama.Text = OldStrnama Then
                        If strsaved.Trim = "" Then
                            strsaved = "`name`=@name"
                        Else
                            strsaved = strsaved & ",`name`=@name"
                        End If
                    End If

                    If Not strsaved.Trim = "" Then
                        ' Audit columns are added only when there is something to update, e.g. a
                        ' renamed department gives UPDATE master_department SET
                        ' `name`=@name,`user_update`=@user,`grpu`=@grp WHERE `code`=@code.
                        strsaved = strsaved & ",`user_update`=@user,`grpu`=@grp"
                        strsaved = "UPDATE master_department SET " & strsaved & " WHERE `code`=@code"
                    End If

                End If

                If Not strsaved.Trim = "" Then
                    mycm = New MySqlCommand(strsaved, mycn)
                    mycm.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                    mycm.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    mycm.Parameters.AddWithValue("@code", TBoxKode.Text)
                    mycm.Parameters.AddWithValue("@name", TBoxNama.Text)
                    mycm.ExecuteNonQuery()
                End If
            End If

            strpes = ""
            'pesan bahwa data telah disimpan atau batal disimpan
            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama.Text & " telah disimpan")
            End If

        Catch myerror As Exception
            ' On failure the form keeps its values and mode, because Pclear is skipped.
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        mycn.Close()
        Me.Cursor = Cursors.Default
        ' Success returns the form to insert mode; the toolbar handler then reloads the grid.
        Pclear()
    End Sub

    Private Sub GrdJabatan_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdJabatan.AfterRowActivate
        Dim strkodeOLD As String = GrdJabatan.ActiveRow.Cells(1).Text

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        ' OldStrkode must be set before TBoxKode.Text. If boobaru is still False from a previous
        ' row, TextChanged compares the new text against it and would otherwise revert the change.
        OldStrkode = GrdJabatan.ActiveRow.Cells(1).Text
        TBoxNama.Text = GrdJabatan.ActiveRow.Cells(2).Text

        TBoxKode.Text = OldStrkode
        OldStrnama = TBoxNama.Text
        boobaru = False
        ErrProv.Clear()

        ' Save stays off until the name is edited; delete depends only on the delete right.
        If NorneMexMod.intDelete = 1 Then TBarM.Tools(2).SharedProps.Enabled = True
    End Sub

    Private Sub TBoxKode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode.KeyUp


        If e.KeyCode = Keys.Enter Then
            TBoxNama.Focus()
        End If
    End Sub

    Private Sub TBoxKode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxKode.TextChanged
        ' Writing OldStrkode back fires TextChanged again, but the text then matches, so it goes
        ' no deeper.
        If Not boobaru And Not TBoxKode.Text = OldStrkode Then
            ErrProv.SetError(TBoxKode, "Kode Jabatan tidak boleh diganti")
            TBoxKode.Text = OldStrkode
            TBoxKode.Focus()
        End If
    End Sub

    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Select Case e.KeyCode
            ' Enter leaves the Save state unchanged.
            Case Keys.Enter
            Case Else
                ' In insert mode OldStrnama is empty, so any non-empty name enables Save when
                ' create rights allow; in edit mode Save needs edit rights and a name that differs
                ' from the loaded one.
                If Not TBoxNama.Text = OldStrnama Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If NorneMexMod.intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub


End Class
