' Maintains the bank master list in the `master_bank` table from a single form: Ptampil reloads
' every distinct bank into DTBank and stripes GrdBank, and activating a grid row copies its values
' into three text boxes. PSaved inserts, updates or deletes one bank and then calls Pclear to
' reset the form. The boobaru flag and the three OldStr fields are shared state that the save,
' delete and key handlers all read. Toolbar and button states follow permission flags that are
' read after F_frmrights is called.
Imports MySql.Data.MySqlClient

Public Class FrmGLBank

    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True means the text boxes describe a new bank, so a save inserts and a delete is refused;
    ''' only activating a grid row sets it to False.
    ''' </summary>
    Dim boobaru As Boolean
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Along with the next two fields, holds the values last loaded from the grid. The key handlers
    ''' compare against them to decide when Save may be enabled, PSaved compares against them to
    ''' build the update, and OldStrnama is the key in the WHERE clause.
    ''' </summary>
    Dim OldStrnama As String
    Dim OldStrrem As String
    Dim OldStrNoRek As String

    Private Sub FrmGLBank_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNama.Focus()
    End Sub

    ''' <summary>
    ''' Repeats the toolbar setup from Load each time the form regains focus, so the tool states are
    ''' recomputed from the permission flags then.
    ''' </summary>
    Private Sub FrmGLBank_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "MasterGL3")
        ' Tool 2 is the delete tool, and it stays off until a grid row is activated; tool 3 is
        ' available only with preview or print rights.
        TBarM.Tools(2).SharedProps.Enabled = False
        If (intPreview = 1 Or intPrint = 1) Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

        If intCreate = 1 Then
            BtnUNew.Enabled = True
        End If

    End Sub

    Private Sub FrmGLBank_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        EMCorpuser1.F_frmrights(strgrp, "MasterGL3")
        boobaru = True

        TBarM.Tools(2).SharedProps.Enabled = False
        If (intPreview = 1 Or intPrint = 1) Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

        If intCreate = 1 Then
            BtnUNew.Enabled = True
        End If

        Ptampil()
        
    End Sub

    ''' <summary>
    ''' Tool 0 clears the form, tool 1 saves and tool 2 deletes, and each reloads the grid
    ''' afterwards. Ptampil runs even when PSaved stops early or fails, and tool 4 closes the form.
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
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' boobaru is set to True, so the next save inserts a new row.
    ''' </summary>
    Sub Pclear()
        ' Save stays disabled until a key handler sees an edit; BtnUNew_Click instead enables Save
        ' at once.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()

        TBoxNama.Text = ""
        TBoxRem.Text = ""
        TBoxNorek.Text = ""
        OldStrnama = ""
        OldStrrem = ""
        OldStrNoRek = ""
        boobaru = True
        TBoxNama.Focus()
    End Sub

    Private Sub BtnUNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUNew.Click
        TBoxNama.Text = ""
        TBoxRem.Text = ""
        TBoxNorek.Text = ""
        OldStrnama = ""
        OldStrrem = ""
        OldStrNoRek = ""
        boobaru = True
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        TBoxNama.Focus()
    End Sub

    ''' <summary>
    ''' Reloads the grid data; both toolbar tools stay disabled until a row is activated or a field
    ''' is edited.
    ''' </summary>
    Sub Ptampil()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        mySQL = "select distinct `bank`,`remarks`,`norek`" & _
                " from `master_bank`" & _
                " order by `bank`"

        Dim ro As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim strcash As String
        Dim blcash As Boolean = False
        Dim IntA As Integer
        Dim row As DataRow
        Dim myRead1 As MySqlDataReader
        Dim x As Integer
        Dim Ambil_No As String = ""

        IntA = 0
        ' The table is emptied before reading, so repeated calls do not pile up rows.
        DTBank.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myRead1 = myCommand.ExecuteReader
            While myRead1.Read = True
                IntA = IntA + 1
                row = DTBank.NewRow()
                ' Column 0 holds a running number that starts at 1 and is not read from the table;
                ' NULL database values become empty strings so the text boxes never receive
                ' DBNull.
                row(0) = IntA
                row(1) = IIf(IsDBNull(myRead1.Item("bank")) = True, "", myRead1.Item("bank"))
                row(2) = IIf(IsDBNull(myRead1.Item("remarks")) = True, "", myRead1.Item("remarks"))
                row(3) = IIf(IsDBNull(myRead1.Item("norek")) = True, "", myRead1.Item("norek"))
                DTBank.Rows.Add(row)
            End While
            myRead1.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Outside the Try, so the connection is closed whether or not the read failed.
        mycn.Close()

        For Each ro In GrdBank.Rows
            x = x + 1
            ' x starts at 0, so the 1st, 3rd and 5th rows get the khaki gradient and even rows
            ' keep their default look.
            If (x Mod 2) = 1 Then
                ro.CellAppearance.BackColor = Color.Khaki
                ro.CellAppearance.BackColor2 = Color.White
                ro.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' An empty strstat means insert or update depending on boobaru, and "D" means delete the bank
    ''' named by OldStrnama.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Dim intMulai As Integer
        Dim StrKode As String
        Dim IntA As Integer
        Dim strnomor As String
        Dim pesanbody As String
        Dim pesanrpt As String
        Dim isValid As Boolean


        Me.Cursor = Cursors.WaitCursor

        isValid = False
        ' Stops only when the user has none of the create, edit or delete rights; holding any one
        ' of them lets both save and delete continue.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            ' Despite its name, isValid set to True marks the input as invalid and leads to the
            ' exit below.
            isValid = True
        End If


        ' A delete is ignored while boobaru is True because no grid row has been loaded, so
        ' OldStrnama has no key to delete.
        If isValid = True Or (boobaru = True And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim mycn As New MySqlConnection
        Dim mycmd As New MySqlCommand
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        Dim mySQL As String
        mySQL = ""


        Try
            mycn.Open()

            If strstat = "D" Then
                ' Rows are matched by bank name, so every row with that name is removed.
                mySQL = "DELETE FROM master_bank" & _
                        " WHERE `bank`=@oldbank"
                mycmd = New MySqlCommand(mySQL, mycn)
                mycmd.Parameters.AddWithValue("@oldbank", OldStrnama)
                mycmd.ExecuteNonQuery()
            Else

                If boobaru = True Then
                    mySQL = "INSERT INTO master_bank(`user_edit`,`grpe`,`bank`,`remarks`,`norek`)"
                    mySQL = mySQL & " VALUES(@user,@grp,@bank,@remarks,@norek)"
                Else
                    ' The SET list names only the fields that differ from the loaded values. For
                    ' example, if only the remarks changed, the statement becomes UPDATE
                    ' master_bank SET `remarks`=@remarks,`user_update`=@user,`grpu`=@grp WHERE
                    ' `bank`=@oldbank.
                    If TBoxNama.Text <> OldStrnama Then
                        If mySQL.Trim = "" Then
                            mySQL = "`bank`=@bank"
                        Else
                            mySQL = mySQL & ",`bank`=@bank"
                        End If
                    End If

                    If TBoxRem.Text <> OldStrrem Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If

                    If TBoxNorek.Text <> OldStrNoRek Then
                        If mySQL.Trim = "" Then
                            mySQL = "`norek`=@norek"
                        Else
                            mySQL = mySQL & ",`norek`=@norek"
                        End If
                    End If


                    ' When no field changed, mySQL stays empty and no statement runs, but the
                    ' success message below is still shown.
                    If mySQL.Trim <> "" Then
                        mySQL = mySQL & ",`user_update`=@user,`grpu`=@grp"
                        mySQL = "UPDATE master_bank SET " & mySQL & " WHERE `bank`=@oldbank"

                    End If
                End If

                If mySQL.Trim <> "" Then
                    mycmd = New MySqlCommand(mySQL, mycn)
                    ' All six parameters are added for both INSERT and UPDATE, even when the
                    ' statement does not use some of them.
                    mycmd.Parameters.AddWithValue("@user", strusr)
                    mycmd.Parameters.AddWithValue("@grp", strgrp)
                    mycmd.Parameters.AddWithValue("@bank", TBoxNama.Text)
                    mycmd.Parameters.AddWithValue("@remarks", TBoxRem.Text)
                    mycmd.Parameters.AddWithValue("@norek", TBoxNorek.Text)
                    mycmd.Parameters.AddWithValue("@oldbank", OldStrnama)
                    mycmd.ExecuteNonQuery()
                End If
            End If

            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxNama.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama.Text & " telah disimpan")
            End If

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        mycn.Close()
        Me.Cursor = Cursors.Default
        ' Runs only after success. It resets boobaru to True, so the next save is an insert unless
        ' another row is activated.
        Pclear()
    End Sub

    Private Sub GrdBank_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdBank.AfterRowActivate
        Dim clickkey As String
        ' Cell 0 is the running number from Ptampil, so the bank fields start at cell 1.
        clickkey = GrdBank.ActiveRow.Cells(1).Text
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        TBoxNama.Text = GrdBank.ActiveRow.Cells(1).Text
        TBoxRem.Text = GrdBank.ActiveRow.Cells(2).Text
        TBoxNorek.Text = GrdBank.ActiveRow.Cells(3).Text

        ' Captures the loaded values as the baseline for change detection and as the key for later
        ' updates and deletes.
        OldStrnama = TBoxNama.Text
        OldStrrem = TBoxRem.Text
        OldStrNoRek = TBoxNorek.Text

        boobaru = False
        ErrProv.Clear()

        ' Delete becomes available only now, and only with delete rights; Save waits until a field
        ' is edited.
        If intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Enter moves focus from Nama to Norek, then to Rem, and back to Nama across the three
    ''' handlers.
    ''' </summary>
    Private Sub TBoxNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNorek.Focus()

            Case Else
                ' Any other key enables Save when the text differs from the loaded value and the
                ' user has create rights for a new bank or edit rights for an existing one. Save
                ' is not disabled again when the text is changed back.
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

    Private Sub TBoxNorek_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNorek.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRem.Focus()

            Case Else
                If TBoxNorek.Text <> OldStrNoRek Then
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

    Private Sub TBoxRem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRem.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNama.Focus()

            Case Else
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
