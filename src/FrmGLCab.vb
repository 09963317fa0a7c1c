' Maintains project/branch records in the master_proyek table. On load it caches branch names and
' codes from master_branch_all into DtCab, then fills the grid's DTLokasi table with the projects.
' Picking a grid row copies it into the edit fields and switches the form from new-record mode to
' edit mode through the shared boobaru flag. Toolbar buttons save or delete through PSaved, which
' translates the branch name chosen in CboCab back to its code via DtCab. After each toolbar
' action the grid is reloaded.
Imports MySql.Data.MySqlClient
Public Class FrmGLCab
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the fields describe a record not yet in the table: PSaved inserts and refuses to
    ''' delete. False after a grid row is activated: PSaved updates, and TBoxKode_TextChanged locks
    ''' the code field.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' Only Ptampil uses this field; Load and PSaved declare their own local connections with the
    ''' same name.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Values of the activated row, kept so that edits can be detected and the code can be
    ''' restored. They are blanked when the form returns to new-record mode.
    ''' </summary>
    Dim OldStrkode As String
    Dim OldStrnama As String
    Dim Oldstrcab As String
    Private Sub FrmGLCab_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TBoxKode.Focus()
    End Sub
    Private Sub FrmGLCab_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        ' Rights are re-read whenever the form regains focus, and the toolbar is then gated on the
        ' flags intPreview, intPrint and intCreate. Tools(2) is Delete and stays disabled until a
        ' row is activated.
        EMCorpuser1.F_frmrights(strgrp, "mastergl1")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then TBarM.Tools(3).SharedProps.Enabled = True Else TBarM.Tools(3).SharedProps.Enabled = False
        If intCreate = 1 Then BtnUNew.Enabled = True
    End Sub
    Private Sub FrmGLCab_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "mastergl1")
        boobaru = True
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then TBarM.Tools(3).SharedProps.Enabled = True Else TBarM.Tools(3).SharedProps.Enabled = False
        If intCreate = 1 Then BtnUNew.Enabled = True
        ' DtCab column 0 takes the branch name and column 1 its code. Later lookups filter these
        ' by "nama" and "kode", and a NULL value becomes "".
        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            mySQL = "select name, code from master_branch_all order by name"
            Dim drsw As DataRow
            myCommand = New MySqlCommand(mySQL, mycn)
            Dim MysqlReadersw As MySqlDataReader = myCommand.ExecuteReader

            Do While MysqlReadersw.Read
                drsw = DtCab.NewRow
                drsw(0) = IIf(IsDBNull((MysqlReadersw("name"))) = True, "", (MysqlReadersw("name")))
                drsw(1) = IIf(IsDBNull((MysqlReadersw("code"))) = True, "", (MysqlReadersw("code")))
                DtCab.Rows.Add(drsw)
            Loop
            MysqlReadersw.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Close runs after the Try, so the connection is released even when the query fails. The
        ' grid is then filled whether or not the branch list loaded.
        mycn.Close()
        Call Ptampil()
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Index 0 clears the form, 1 saves, 2 deletes and 4 closes. Each of the first three
        ' reloads the grid afterwards, so the grid reflects the table. Index 3 has no handler
        ' here.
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
    ''' Returns the form to new-record mode with Save and Delete disabled. PSaved calls it after a
    ''' successful save or delete.
    ''' </summary>
    Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()

        boobaru = True
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        CboCab.Text = ""

        OldStrkode = ""
        OldStrnama = ""
        Oldstrcab = ""

        TBoxKode.Focus()
    End Sub

    ''' <summary>
    ''' Same reset as Pclear, except that Save is enabled immediately and the grid is not reloaded.
    ''' </summary>
    Private Sub BtnUNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNew.Click
        boobaru = True
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        CboCab.Text = ""

        OldStrkode = ""
        OldStrnama = ""
        Oldstrcab = ""
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()

        TBoxKode.Focus()

    End Sub

    ''' <summary>
    ''' Rebuilds DTLokasi from master_proyek in StrdbGL. Rows with a blank code are skipped, and
    ''' numbering counts only the kept rows. For example, codes "", "A1" and "B2" produce rows 1=A1
    ''' and 2=B2.
    ''' </summary>
    Sub Ptampil()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        mySQL = "select distinct a.`code`, a.`name`,a.`cab` from `master_proyek` a order by a.`code`"
        Dim FndJabatan As Boolean
        Dim myReader As MySqlDataReader
        Dim drx As DataRow
        Dim code As String = ""
        Dim nomure As Integer

        FndJabatan = False
        nomure = 0

        DTLokasi.Rows.Clear()

        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader
            Do While myReader.Read
                code = IIf(IsDBNull((myReader("code"))) = True, "", (myReader("code")))
                ' A blank code is skipped before nomure is incremented, so the row numbers have no
                ' gaps.
                If code.Trim = "" Then Continue Do
                nomure = nomure + 1
                drx = DTLokasi.NewRow
                drx(0) = nomure
                drx(1) = code
                drx(2) = IIf(IsDBNull((myReader("name"))) = True, "", (myReader("name")))
                drx(3) = IIf(IsDBNull((myReader("cab"))) = True, "", (myReader("cab")))
                DTLokasi.Rows.Add(drx)
            Loop
            myReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' An empty strstat means save and "D" means delete. Both need a non-blank code and name. A
    ''' delete in new-record mode exits without a message because there is no stored row to remove.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim strin As String
        Dim cerror As Boolean
        cerror = False

        If TBoxKode.Text.Trim = "" Then
            ErrProv.SetError(TBoxKode, "Kode tidak boleh kosong")
            cerror = True
        End If

        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            cerror = True
        End If

        If cerror = True Or (boobaru = True And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim mycn As New MySqlConnection
        Dim mysqlcmd As New MySqlCommand
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)

        strin = ""
        Dim stremail As String = ""
        Dim dr As DataRow
        Dim dsFilteredRows() As DataRow
        ' CboCab shows a branch name, but the table stores the code. Only the first matching DtCab
        ' row is used. If no name matches, stremail stays "" and that empty code is what gets
        ' saved. Doubling the quotes keeps the name valid inside the Select filter string.
        dsFilteredRows = DtCab.Select("nama='" & CboCab.Text.Trim().Replace("'", "''") & "'", "nama")
        Dim i As Integer = 0
        While i < dsFilteredRows.Length
            dr = dsFilteredRows(i)
            stremail = dr(1)
            Exit While
        End While

        Try
            mycn.Open()
            If strstat = "D" Then
                strin = "DELETE FROM master_proyek WHERE `code`=@code"
                mysqlcmd = New MySqlCommand(strin, mycn)
                mysqlcmd.Parameters.AddWithValue("@code", TBoxKode.Text)
                mysqlcmd.ExecuteNonQuery()
            Else
                ' For an existing record, the SET list holds only the fields that differ from the
                ' activated row, plus the audit columns. For example, a changed name with the same
                ' branch code gives "UPDATE master_proyek SET
                ' `name`=@name,`user_update`=@usr,`grpu`=@grp WHERE `code`=@code". If nothing
                ' differs, strin stays empty and no command runs.
                If boobaru = True Then
                    strin = "INSERT INTO master_proyek(`user_edit`,`grpe`,`code`,`name`,cab)"
                    strin = strin & " VALUES(@usr,@grp,@code,@name,@cab)"
                Else
                    If TBoxNama.Text <> OldStrnama Then
                        If strin.Trim = "" Then
                            strin = "`name`=@name"
                        Else
                            strin = strin & ",`name`=@name"
                        End If
                    End If

                    If stremail <> Oldstrcab Then
                        If strin.Trim = "" Then
                            strin = "`cab`=@cab"
                        Else
                            strin = strin & ",`cab`=@cab"
                        End If
                    End If

                    If strin.Trim <> "" Then
                        strin = strin & ",`user_update`=@usr,`grpu`=@grp"
                        strin = "UPDATE master_proyek SET " & strin & " WHERE `code`=@code"
                    End If
                End If

                If strin.Trim <> "" Then
                    ' All five parameters are added whichever statement was built, even if the
                    ' statement does not use some of them.
                    mysqlcmd = New MySqlCommand(strin, mycn)
                    mysqlcmd.Parameters.AddWithValue("@usr", strusr)
                    mysqlcmd.Parameters.AddWithValue("@grp", strgrp)
                    mysqlcmd.Parameters.AddWithValue("@code", TBoxKode.Text)
                    mysqlcmd.Parameters.AddWithValue("@name", TBoxNama.Text)
                    mysqlcmd.Parameters.AddWithValue("@cab", stremail)
                    mysqlcmd.ExecuteNonQuery()
                End If
            End If

            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama.Text & " telah disimpan")
            End If
        Catch myerror As Exception
            ' On failure the form is not cleared, so the user's input stays on screen for another
            ' attempt.
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        mycn.Close()
        Me.Cursor = Cursors.Default
        Pclear()
    End Sub

    Private Sub Grdlokasi_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdLokasi.AfterRowActivate
        Dim kode As String = GrdLokasi.ActiveRow.Cells(1).Text
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' OldStrkode is set before TBoxKode.Text is assigned. This means that when boobaru is
        ' still False from a previously activated row, TBoxKode_TextChanged sees the new code as
        ' unchanged and does not revert it.
        OldStrkode = GrdLokasi.ActiveRow.Cells(1).Text
        TBoxNama.Text = GrdLokasi.ActiveRow.Cells(2).Text
        Dim dr As DataRow
        Dim dsFilteredRows() As DataRow
        ' The grid's cab column holds the branch code, and this looks up its name. If nothing
        ' matches, CboCab is left empty. Setting CboCab.Text raises CboCab_TextChanged,
        ' which may enable Save before boobaru is set below.
        CboCab.Text = ""
        dsFilteredRows = DtCab.Select("kode='" & GrdLokasi.ActiveRow.Cells(3).Text.Trim.Replace("'", "''") & "'", "nama")
        Dim i As Integer = 0
        While i < dsFilteredRows.Length
            dr = dsFilteredRows(i)
            CboCab.Text = dr(0)
            Exit While
        End While

        TBoxKode.Text = OldStrkode
        OldStrnama = TBoxNama.Text
        ' Edit mode starts only after all the fields are filled. From this point TBoxKode is
        ' locked and PSaved issues an UPDATE.
        boobaru = False
        ErrProv.Clear()
        If intDelete = 1 Then TBarM.Tools(2).SharedProps.Enabled = True
    End Sub

    Private Sub TBoxKode_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxNama.Focus()
        End If
    End Sub

    Private Sub TBoxKode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxKode.TextChanged
        ' In edit mode any change to the code is undone. Assigning OldStrkode raises TextChanged
        ' again, but the texts then match, so it does not recurse.
        If boobaru = False And TBoxKode.Text <> OldStrkode Then
            ErrProv.SetError(TBoxKode, "Kode Proyek / Cabang tidak boleh diganti")
            TBoxKode.Text = OldStrkode
            TBoxKode.Focus()
        End If
    End Sub

    Private Sub TBoxNama_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        ' Enter is ignored here. Any other key enables Save once the name differs from the
        ' activated row, provided the user has create rights for a new record or edit rights for
        ' an existing one.
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If TBoxNama.Text <> OldStrnama Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    ElseIf intEdit = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub GrdLokasi_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdLokasi.InitializeRow
        ' Rows at odd indexes (1, 3, 5, …) get a khaki-to-white background, which alternates the
        ' row shading.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

    ''' <summary>
    ''' Any text change enables Save under the same rights rule as TBoxNama_KeyUp, even if the
    ''' branch ends up the same as before. Exceptions are swallowed.
    ''' </summary>
    Private Sub CboCab_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboCab.TextChanged
        Try
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            ElseIf intEdit = 1 Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
