' Maintains two code/name lookup tables through one form with a shared toolbar: master_Sekolah on
' tab "0" and master_jurusan on tab "1". Ptampil and Ptampil1 read each table into DTSekolah or
' DtJurusan. Activating a grid row copies its code and name into that tab's text boxes and moves
' the form from new-record mode to edit mode through the boobaru flag. The toolbar sends new, save
' and delete to the handlers of the active tab, and PSaved or PSaved1 chooses INSERT, UPDATE or
' DELETE from boobaru and the requested status, then calls Pclear before the grid is reloaded.
' Tool and button availability comes from the NorneMexMod rights flags, which are read after
' EMCorpuser1.F_frmrights runs.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Public Class FrmSekolah

    ''' <summary>
    ''' Only its F_con is used here; it returns the MySqlConnection that each load or save opens.
    ''' </summary>
    Private NorneMex1 As New NorneMex
    ''' <summary>
    ''' Its F_frmrights is called with the user group and the "Sekolah" key, on load and on focus,
    ''' before the rights flags are checked.
    ''' </summary>
    Private EMCorpuser1 As New NorneMexUser

    ''' <summary>
    ''' True means new-record mode: save inserts, delete is refused and the code boxes are editable.
    ''' A grid row activation sets it to False, so save updates and the code boxes lock. Both tabs
    ''' share this flag.
    ''' </summary>
    Dim boobaru As Boolean

    ''' <summary>
    ''' Field connection used by Ptampil and Ptampil1, replaced by a fresh F_con result on each
    ''' call. PSaved and PSaved1 declare their own local mycn instead.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String

    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' Code and name of the row last activated in GrdSekolah. The code is the value the code box is
    ''' forced back to in edit mode. The name is the baseline that decides whether save has anything
    ''' to update.
    ''' </summary>
    Dim OldStrkode As String
    Dim OldStrnama As String

    ''' <summary>
    ''' Same roles as OldStrkode and OldStrnama, for the GrdJurusan tab.
    ''' </summary>
    Dim OldStrkode1 As String
    Dim OldStrnama1 As String

    ''' <summary>
    ''' Focuses the first tab's code box whenever the form is activated, whichever tab is active.
    ''' </summary>
    Private Sub FrmSekolah_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxKode.Focus()
    End Sub

    Private Sub FrmSekolah_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Runs before the NorneMexMod rights flags are read below. This block repeats the Load
        ' logic so the toolbar is rechecked whenever the form regains focus.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "Sekolah")

        'toolbarnew
        TBarM.Tools(2).SharedProps.Enabled = False
        'toolbarprint
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        If NorneMexMod.intCreate = 1 Then
            BtnUNew.Enabled = True
            BtnUNew1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Starts in new-record mode. Tool 2 (delete) stays disabled until a grid row is chosen. Tool 3
    ''' (print) is enabled when either the preview flag or the print flag is 1. The new buttons are
    ''' enabled only when intCreate is 1. Ptampil then fills the first tab's grid.
    ''' </summary>
    Private Sub FrmSekolah_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "Sekolah")
        boobaru = True

        'toolbarnew
        TBarM.Tools(2).SharedProps.Enabled = False
        'toolbarprint
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        If NorneMexMod.intCreate = 1 Then
            BtnUNew.Enabled = True
            BtnUNew1.Enabled = True
        End If

        Ptampil()
    End Sub



    ''' <summary>
    ''' Tool indexes: 0 clears and reloads, 1 saves, 2 deletes, 4 closes; tool 3 has no case here.
    ''' Each action goes to the tab whose key is "0" or "1". The reload after PSaved or PSaved1 runs
    ''' even when validation stopped the write or the write failed.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick

        Select Case e.Tool.Index

            Case 0 'memanggil sub new
                Pclear()

                Dim strcase As String
                strcase = TabCtr.ActiveTab.Key
                Select Case strcase
                    Case "0"
                        Ptampil()
                    Case "1"
                        Ptampil1()
                End Select

            Case 1 'save
                Dim strcase As String
                strcase = TabCtr.ActiveTab.Key
                Select Case strcase
                    Case "0"
                        PSaved("")
                        Ptampil()
                    Case "1"
                        PSaved1("")
                        Ptampil1()
                End Select

            Case 2 'delete
                Dim strcase As String

                strcase = TabCtr.ActiveTab.Key
                Select Case strcase
                    Case "0"
                        PSaved("D")
                        Ptampil()
                    Case "1"
                        PSaved1("D")
                        Ptampil1()
                End Select

            Case 4 'exit
                Me.Close()
        End Select
    End Sub


    ''' <summary>
    ''' Resets both tabs, not just the active one. boobaru is set True before the code boxes are
    ''' emptied, so their TextChanged guards do not restore the old code. Save and delete stay
    ''' disabled until the name is edited or a row is chosen.
    ''' </summary>
    Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        boobaru = True

        TBoxKode.Text = ""
        TBoxNama.Text = ""
        TBoxKode1.Text = ""
        TBoxNama1.Text = ""

        OldStrkode = ""
        OldStrnama = ""
        OldStrkode1 = ""
        OldStrnama1 = ""

        Dim strcase As String
        strcase = TabCtr.ActiveTab.Key
        Select Case strcase
            Case "0"
                TBoxKode.Focus()
            Case "1"
                TBoxKode1.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Starts a new record on the first tab only. Unlike Pclear, it enables save (tool 1) at once.
    ''' Setting boobaru first keeps TBoxKode_TextChanged from reverting the emptied code box.
    ''' </summary>
    Private Sub BtnUNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUNew.Click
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

    ''' <summary>
    ''' Counterpart of BtnUNew_Click for the second tab's boxes and for OldStrkode1 and OldStrnama1.
    ''' </summary>
    Private Sub BtnUNew1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUNew1.Click
        boobaru = True
        TBoxKode1.Text = ""
        TBoxNama1.Text = ""

        OldStrkode1 = ""
        OldStrnama1 = ""

        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()

        TBoxKode1.Focus()
    End Sub


    ''' <summary>
    ''' Rebuilds DTSekolah from master_Sekolah, ordered by code. Rows whose trimmed code is blank
    ''' are skipped without using a number, so column 0 is a 1-based running count. For example,
    ''' codes "A1", "" and "B2" become row 1 "A1" and row 2 "B2". On a database error the message is
    ''' shown, and any rows added before the error stay in the table.
    ''' </summary>
    Sub Ptampil()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        mySQL = "select distinct `code`, `name` from `master_Sekolah` order by `code`"
        Dim rs As MySqlDataReader
        Dim I As Integer
        Dim x As UltraGridRow
        Dim Y As Boolean = False
        Dim iRow As Integer
        Dim Strcode As String = ""
        I = 0

        ' Cleared before the connection opens, so a failed read leaves an empty or partial list
        ' rather than the previous one.
        DTSekolah.Rows.Clear()

        Dim strKode As String
        Dim strNama As String
        Dim dr1 As DataRow

        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)

            rs = myCommand.ExecuteReader
            While rs.Read

                ' A NULL column becomes an empty string, so a NULL code is treated like a blank
                ' one and skipped below.
                strKode = IIf(IsDBNull(rs("code")), "", rs("code"))
                strNama = IIf(IsDBNull(rs("name")), "", rs("name"))

                If Not (strKode.Trim = "") Then
                    I = I + 1
                    dr1 = DTSekolah.NewRow
                    dr1(0) = I
                    dr1(1) = strKode
                    dr1(2) = strNama
                    DTSekolah.Rows.Add(dr1)

                End If
            End While
            rs.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Sits outside the Try, so it runs after a successful read and after a caught error alike.
        mycn.Close()

        ' iRow starts at 0 and is incremented before the test, so the first, third, fifth and
        ' later odd rows of GrdSekolah get the Khaki-to-White cell appearance. Even rows keep the
        ' default.
        For Each x In GrdSekolah.Rows
            iRow = iRow + 1
            If iRow Mod 2 = 1 Then
                x.CellAppearance.BackColor = Color.Khaki
                x.CellAppearance.BackColor2 = Color.White
                x.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same as Ptampil, but reads master_jurusan into DtJurusan and stripes GrdJurusan. Row
    ''' numbering and blank-code skipping work the same way.
    ''' </summary>
    Sub Ptampil1()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        mySQL = "select distinct `code`, `name` from `master_jurusan` order by `code`"
        Dim rs As MySqlDataReader
        Dim I As Integer
        Dim x As UltraGridRow
        Dim Y As Boolean = False
        Dim iRow As Integer
        Dim Strcode As String = ""
        I = 0

        DtJurusan.Rows.Clear()

        Dim strKode As String
        Dim strNama As String
        Dim dr1 As DataRow

        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)

            rs = myCommand.ExecuteReader
            While rs.Read

                strKode = IIf(IsDBNull(rs("code")), "", rs("code"))
                strNama = IIf(IsDBNull(rs("name")), "", rs("name"))

                If Not (strKode.Trim = "") Then
                    I = I + 1
                    dr1 = DtJurusan.NewRow
                    dr1(0) = I
                    dr1(1) = strKode
                    dr1(2) = strNama
                    DtJurusan.Rows.Add(dr1)

                End If
            End While
            rs.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()

        For Each x In GrdJurusan.Rows
            iRow = iRow + 1
            If iRow Mod 2 = 1 Then
                x.CellAppearance.BackColor = Color.Khaki
                x.CellAppearance.BackColor2 = Color.White
                x.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' strstat "D" deletes; any other value saves. Both boxes must be non-blank after trimming, and
    ''' each blank one gets its own ErrProv message. A delete in new-record mode is ignored because
    ''' no row was chosen. On success it reports the name and resets the form through Pclear. On an
    ''' exception it shows the message and keeps the entered values.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor

        Dim blnActive As Boolean = False

        If TBoxKode.Text.Trim = "" Then
            ErrProv.SetError(TBoxKode, "Kode tidak boleh kosong")
            blnActive = True
        End If

        If TBoxNama.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            blnActive = True
        End If

        If blnActive Or (boobaru And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Local connection that hides the mycn field, so this write leaves the connection Ptampil
        ' uses untouched.
        Dim mycn As New MySqlConnection
        Dim mycm As New MySqlCommand

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Dim strUSQLC As String = ""

        Try
            mycn.Open()

            If strstat = "D" Then
                'Save Delete Here strUSQLC = delete command
                strUSQLC = "DELETE FROM master_Sekolah WHERE `code`=@code"

                ' Deletes by the text in the code box. In edit mode that box is locked to
                ' OldStrkode, so it holds the selected row's code.
                mycm = New MySqlCommand(strUSQLC, mycn)
                mycm.Parameters.AddWithValue("@code", TBoxKode.Text)
                mycm.ExecuteNonQuery()

            Else

                ' New records store the user and group in user_edit and grpe; updates write
                ' user_update and grpu instead.
                If boobaru Then 'insert
                    'Save Insert Here strUSQLC = insert command
                    strUSQLC = "INSERT INTO master_Sekolah(`user_edit`,`grpe`,`code`,`name`)"
                    strUSQLC = strUSQLC & " VALUES(@user,@grp,@code,@name)"

                Else
                    ' Only the name can change, because the code is the WHERE key and is locked in
                    ' edit mode. If the name still equals OldStrnama, no statement is built, yet
                    ' the saved message and Pclear still follow. Example: row "S01"/"Alpha"
                    ' renamed "Beta" gives UPDATE master_Sekolah SET
                    ' `name`=@name,`user_update`=@user,`grpu`=@grp WHERE `code`=@code.
                    If Not TBoxNama.Text = OldStrnama Then
                        If strUSQLC.Trim = "" Then
                            strUSQLC = "`name`=@name"
                        Else
                            strUSQLC = strUSQLC & ",`name`=@name"
                        End If
                    End If

                    If Not strUSQLC.Trim = "" Then
                        strUSQLC = strUSQLC & ",`user_update`=@user,`grpu`=@grp"
                        strUSQLC = "UPDATE master_Sekolah SET " & strUSQLC & " WHERE `code`=@code"
                    End If

                End If


                ' All four parameters are bound for both INSERT and UPDATE. Values travel as
                ' parameters rather than being spliced into the SQL text.
                If Not strUSQLC.Trim = "" Then
                    mycm = New MySqlCommand(strUSQLC, mycn)
                    mycm.Parameters.AddWithValue("@user", strusr)
                    mycm.Parameters.AddWithValue("@grp", strgrp)
                    mycm.Parameters.AddWithValue("@code", TBoxKode.Text)
                    mycm.Parameters.AddWithValue("@name", TBoxNama.Text)
                    mycm.ExecuteNonQuery()
                End If
            End If
            strpes = ""

            ' The message reads the name box before Pclear empties it.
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
        ' Reached only after a successful write; a failed one keeps the input.
        mycn.Close()
        Me.Cursor = Cursors.Default
        Pclear()
    End Sub

    ''' <summary>
    ''' Counterpart of PSaved for master_jurusan, using TBoxKode1, TBoxNama1 and OldStrnama1.
    ''' Validation, the refusal to delete in new-record mode, the UPDATE built only on a name
    ''' change, and the cleanup paths all match PSaved.
    ''' </summary>
    Private Sub PSaved1(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor

        Dim blnActive As Boolean = False

        If TBoxKode1.Text.Trim = "" Then
            ErrProv.SetError(TBoxKode1, "Kode tidak boleh kosong")
            blnActive = True
        End If

        If TBoxNama1.Text.Trim = "" Then
            ErrProv.SetError(TBoxNama1, "Nama tidak boleh kosong")
            blnActive = True
        End If

        If blnActive Or (boobaru And strstat = "D") Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim mycn As New MySqlConnection
        Dim mycm As New MySqlCommand

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Dim strUSQLC As String = ""

        Try
            mycn.Open()

            If strstat = "D" Then
                'Save Delete Here strUSQLC = delete command
                strUSQLC = "DELETE FROM master_jurusan WHERE `code`=@code"

                mycm = New MySqlCommand(strUSQLC, mycn)
                mycm.Parameters.AddWithValue("@code", TBoxKode1.Text)
                mycm.ExecuteNonQuery()

            Else

                If boobaru Then 'insert
                    'Save Insert Here strUSQLC = insert command
                    strUSQLC = "INSERT INTO master_jurusan(`user_edit`,`grpe`,`code`,`name`)"
                    strUSQLC = strUSQLC & " VALUES(@user,@grp,@code,@name)"

                Else
                    If Not TBoxNama1.Text = OldStrnama1 Then
                        If strUSQLC.Trim = "" Then
                            strUSQLC = "`name`=@name"
                        Else
                            strUSQLC = strUSQLC & ",`name`=@name"
                        End If
                    End If

                    If Not strUSQLC.Trim = "" Then
                        strUSQLC = strUSQLC & ",`user_update`=@user,`grpu`=@grp"
                        strUSQLC = "UPDATE master_jurusan SET " & strUSQLC & " WHERE `code`=@code"
                    End If

                End If


                If Not strUSQLC.Trim = "" Then
                    mycm = New MySqlCommand(strUSQLC, mycn)
                    mycm.Parameters.AddWithValue("@user", strusr)
                    mycm.Parameters.AddWithValue("@grp", strgrp)
                    mycm.Parameters.AddWithValue("@code", TBoxKode1.Text)
                    mycm.Parameters.AddWithValue("@name", TBoxNama1.Text)
                    mycm.ExecuteNonQuery()
                End If
            End If
            strpes = ""

            If strstat = "D" Then
                MessageBox.Show(TBoxNama1.Text & " telah dihapus ")
            Else
                MessageBox.Show(TBoxNama1.Text & " telah disimpan")
            End If


        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        Pclear()
    End Sub

    ''' <summary>
    ''' Loads the activated row's code (cell 1) and name (cell 2) into the first tab; these match
    ''' the columns Ptampil fills. OldStrkode is set before TBoxKode.Text so the TextChanged guard
    ''' sees matching values and does not revert; that guard is active when an earlier row left
    ''' boobaru False. Save stays off until the name is edited, and delete turns on only when
    ''' intDelete is 1.
    ''' </summary>
    Private Sub GrdSekolah_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdSekolah.AfterRowActivate
        Dim strid As String

        strid = GrdSekolah.ActiveRow.Cells(1).Text

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        OldStrkode = GrdSekolah.ActiveRow.Cells(1).Text
        TBoxNama.Text = GrdSekolah.ActiveRow.Cells(2).Text
        TBoxKode.Text = OldStrkode
        OldStrnama = TBoxNama.Text

        boobaru = False
        ErrProv.Clear()

        If NorneMexMod.intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter in the code box moves focus to the name box.
    ''' </summary>
    Private Sub TBoxKode_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxNama.Focus()

        End If
    End Sub

    ''' <summary>
    ''' In edit mode, any change to the code is undone by resetting the text to OldStrkode. That
    ''' reset raises TextChanged again, which now finds equal values and stops. In new-record mode
    ''' the box can be edited freely.
    ''' </summary>
    Private Sub TBoxKode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxKode.TextChanged
        If Not boobaru And Not TBoxKode.Text = OldStrkode Then
            ErrProv.SetError(TBoxKode, "Kode Sekolah tidak boleh diganti")
            TBoxKode.Text = OldStrkode
            TBoxKode.Focus()

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter is ignored. Any other key enables save once the name differs from OldStrnama, provided
    ''' the user has the create right for a new record or the edit right for a selected one.
    ''' </summary>
    Private Sub TBoxNama_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else

                If Not TBoxNama.Text = OldStrnama Then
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

    ''' <summary>
    ''' Counterpart of GrdSekolah_AfterRowActivate for GrdJurusan. It fills TBoxKode1 and TBoxNama1
    ''' and sets OldStrkode1 first, for the same reason.
    ''' </summary>
    Private Sub GrdGrdJurusan_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdJurusan.AfterRowActivate
        Dim strid As String

        strid = GrdJurusan.ActiveRow.Cells(1).Text

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        OldStrkode1 = GrdJurusan.ActiveRow.Cells(1).Text
        TBoxNama1.Text = GrdJurusan.ActiveRow.Cells(2).Text
        TBoxKode1.Text = OldStrkode1
        OldStrnama1 = TBoxNama1.Text

        boobaru = False
        ErrProv.Clear()

        If NorneMexMod.intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
    End Sub

    Private Sub TBoxKode1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKode1.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxNama1.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Same lock as TBoxKode_TextChanged, checked against OldStrkode1. Because boobaru is shared, a
    ''' row selected on either tab locks both code boxes until Pclear or a new button resets the
    ''' flag.
    ''' </summary>
    Private Sub TBoxKode1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxKode1.TextChanged
        If Not boobaru And Not TBoxKode1.Text = OldStrkode1 Then
            ErrProv.SetError(TBoxKode1, "Kode Jurusan tidak boleh diganti")
            TBoxKode1.Text = OldStrkode1
            TBoxKode1.Focus()

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same save-enabling rule as TBoxNama_KeyUp, compared against OldStrnama1.
    ''' </summary>
    Private Sub TBoxNama1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNama1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else

                If Not TBoxNama1.Text = OldStrnama1 Then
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


    ''' <summary>
    ''' Switching tabs clears both tabs and returns to new-record mode before loading the newly
    ''' active tab's grid. A tab with any other key is only cleared.
    ''' </summary>
    Private Sub TabCtr_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabCtr.ActiveTabChanged

        Pclear()
        Dim strcase As String
        strcase = TabCtr.ActiveTab.Key
        Select Case strcase
            Case "0"
                Ptampil()
                TBoxKode.Focus()
            Case "1"
                Ptampil1()
                TBoxKode1.Focus()
            Case Else

        End Select

    End Sub

End Class
