Imports MySql.Data.MySqlClient

''' <summary>
''' Maintains master_user rows and the MariaDB account 'user'@'%' each one logs in with. The grid
''' lists the users, selecting one loads it into the fields, and the toolbar saves or deletes it.
''' </summary>
Public Class FrmUser
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    Dim OldStrkode, OldStrnama, OldStrcom, OldStrbra, OldStrdep, OldStrgrp As String

    Private Sub FrmUser_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxKode.Focus()
    End Sub

    Private Sub FrmUser_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "userid")
        TBarM.Tools(2).SharedProps.Enabled = False
        TBarM.Tools(3).SharedProps.Enabled = False
        If NorneMexMod.intCreate = 1 Then BtnUNew.Enabled = True
    End Sub

    Private Sub FrmUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "userid")
        TBarM.Tools(3).SharedProps.Enabled = False
        If NorneMexMod.intCreate = 1 Then BtnUNew.Enabled = True

        ' Each list holds "code - name"; FKode reads the code back.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()
            PIsi(CBoxCom, "select code, name from master_company order by code")
            PIsi(CBoxBra, "select distinct code, name from master_branch order by code")
            PIsi(CBoxDep, "select code, name from master_department order by code")
            PIsi(CBoxGrp, "select code, name from master_group order by code")
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Pclear()
        Ptampil()
    End Sub

    Private Sub PIsi(ByVal cbo As ComboBox, ByVal strsql As String)
        cbo.Items.Clear()
        cbo.Items.Add("")
        myCommand = New MySqlCommand(strsql, mycn)
        Dim rd As MySqlDataReader = myCommand.ExecuteReader
        While rd.Read
            cbo.Items.Add(IIf(IsDBNull(rd("code")), "", rd("code")) & " - " & IIf(IsDBNull(rd("name")), "", rd("name")))
        End While
        rd.Close()
    End Sub

    Private Function FKode(ByVal cbo As ComboBox) As String
        Dim i As Integer = InStr(cbo.Text, " - ")
        If i = 0 Then Return cbo.Text.Trim
        Return Strings.Left(cbo.Text, i - 1).Trim
    End Function

    Private Sub PPilih(ByVal cbo As ComboBox, ByVal strkode As String)
        cbo.SelectedIndex = 0
        For i As Integer = 1 To cbo.Items.Count - 1
            If cbo.Items(i).ToString.StartsWith(strkode & " - ") Then
                cbo.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Indexes follow the order of TBarM.Tools: 0 New, 1 Save, 2 Delete, 3 Print, 4 Exit.
        Select Case e.Tool.Index
            Case 0
                Pclear()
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

    Public Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        boobaru = True
        TBoxKode.ReadOnly = False
        TBoxKode.Text = ""
        TBoxNama.Text = ""
        If CBoxCom.Items.Count > 0 Then PPilih(CBoxCom, "")
        If CBoxBra.Items.Count > 0 Then PPilih(CBoxBra, "")
        If CBoxDep.Items.Count > 0 Then PPilih(CBoxDep, "")
        If CBoxGrp.Items.Count > 0 Then PPilih(CBoxGrp, "")
        TBoxPass.Text = ""
        TBoxCPass.Text = ""
        OldStrkode = ""
        OldStrnama = ""
        OldStrcom = ""
        OldStrbra = ""
        OldStrdep = ""
        OldStrgrp = ""
        TBoxKode.Focus()
    End Sub

    Private Sub BtnUNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNew.Click
        Pclear()
        ' New-entry mode: Save is enabled at once and Delete stays off.
        TBarM.Tools(1).SharedProps.Enabled = True
    End Sub

    Sub Ptampil()
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim i As Integer = 0
        DTUser.Rows.Clear()
        Try
            mycn.Open()
            mySQL = "select `userid`,`name`,`company`,`branch`,`dep`,`group` from `master_user` order by `userid`"
            myCommand = New MySqlCommand(mySQL, mycn)
            Dim rd As MySqlDataReader = myCommand.ExecuteReader
            While rd.Read
                i = i + 1
                Dim drBaru As DataRow = DTUser.NewRow
                drBaru(0) = i
                For c As Integer = 0 To 5
                    drBaru(c + 1) = IIf(IsDBNull(rd(c)), "", rd(c))
                Next
                DTUser.Rows.Add(drBaru)
            End While
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub GrdUser_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdUser.AfterRowActivate
        Pclear()
        OldStrkode = GrdUser.ActiveRow.Cells(1).Text
        OldStrnama = GrdUser.ActiveRow.Cells(2).Text
        OldStrcom = GrdUser.ActiveRow.Cells(3).Text
        OldStrbra = GrdUser.ActiveRow.Cells(4).Text
        OldStrdep = GrdUser.ActiveRow.Cells(5).Text
        OldStrgrp = GrdUser.ActiveRow.Cells(6).Text
        TBoxKode.Text = OldStrkode
        TBoxKode.ReadOnly = True
        TBoxNama.Text = OldStrnama
        PPilih(CBoxCom, OldStrcom)
        PPilih(CBoxBra, OldStrbra)
        PPilih(CBoxDep, OldStrdep)
        PPilih(CBoxGrp, OldStrgrp)
        boobaru = False
        If NorneMexMod.intEdit = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
        If NorneMexMod.intDelete = 1 Then TBarM.Tools(2).SharedProps.Enabled = True
    End Sub

    ''' <summary>
    ''' Saves, or deletes when strstat is "D", the user in the fields. A new user also gets the
    ''' account 'user'@'%' with the password typed; for an existing one a typed password is set
    ''' anew, as FrmLoginC does.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Dim mTrue As Boolean = False
        ErrProv.Clear()
        If TBoxKode.Text.Trim = "" Then
            ErrProv.SetError(TBoxKode, "Pemakai tidak boleh kosong")
            mTrue = True
        End If
        If strstat <> "D" Then
            If TBoxNama.Text.Trim = "" Then
                ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
                mTrue = True
            End If
            If FKode(CBoxBra) = "" Then
                ErrProv.SetError(CBoxBra, "Cabang tidak boleh kosong")
                mTrue = True
            End If
            If FKode(CBoxGrp) = "" Then
                ErrProv.SetError(CBoxGrp, "Group tidak boleh kosong")
                mTrue = True
            End If
            If boobaru = True And TBoxPass.Text = "" Then
                ErrProv.SetError(TBoxPass, "Kata Sandi tidak boleh kosong")
                mTrue = True
            End If
            If TBoxPass.Text <> TBoxCPass.Text Then
                ErrProv.SetError(TBoxCPass, "Kata Sandi dan Kata Sandi Konfirmasi tidak sama")
                mTrue = True
            End If
        End If
        If mTrue = True Or (boobaru = True And strstat = "D") Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim strusrid As String = TBoxKode.Text.Trim.ToLower
        ' An account name cannot be a parameter, so it is escaped into the quoted literal.
        Dim straccount As String = "'" & MySqlHelper.EscapeString(strusrid) & "'@'%'"
        Dim strpassx As String = "'" & MySqlHelper.EscapeString(TBoxPass.Text) & "'"
        Dim Cmd As MySqlCommand
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()
            If strstat = "D" Then
                Cmd = New MySqlCommand("DELETE FROM `master_user` WHERE `userid`=@userid", mycn)
            ElseIf boobaru = True Then
                Cmd = New MySqlCommand("INSERT INTO `master_user`(`user_edit`,`grpe`,`userid`,`name`,`company`,`branch`,`dep`,`group`) VALUES(@usr,@grp,@userid,@name,@com,@bra,@dep,@group)", mycn)
            Else
                Cmd = New MySqlCommand("UPDATE `master_user` SET `name`=@name,`company`=@com,`branch`=@bra,`dep`=@dep,`group`=@group,`user_update`=@usr,`grpu`=@grp WHERE `userid`=@userid", mycn)
            End If
            Cmd.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
            Cmd.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
            Cmd.Parameters.AddWithValue("@userid", strusrid)
            Cmd.Parameters.AddWithValue("@name", TBoxNama.Text)
            Cmd.Parameters.AddWithValue("@com", FKode(CBoxCom))
            Cmd.Parameters.AddWithValue("@bra", FKode(CBoxBra))
            Cmd.Parameters.AddWithValue("@dep", FKode(CBoxDep))
            Cmd.Parameters.AddWithValue("@group", FKode(CBoxGrp))
            Cmd.ExecuteNonQuery()

            If strstat = "D" Then
                mySQL = "DROP USER IF EXISTS " & straccount
            ElseIf boobaru = True Then
                ' The account may use the program's three databases, and reads "mysql", where
                ' FrmLoginC connects to change its own password.
                mySQL = "CREATE USER " & straccount & " IDENTIFIED BY " & strpassx & ";"
                For Each strdb As String In New String() {NorneMexMod.StrdbMain, NorneMexMod.StrdbPersonalia, NorneMexMod.StrdbGL}
                    mySQL &= "GRANT ALL ON `" & strdb.Replace("`", "``") & "`.* TO " & straccount & ";"
                Next
                mySQL &= "GRANT SELECT ON `mysql`.* TO " & straccount
            ElseIf TBoxPass.Text <> "" Then
                mySQL = "SET PASSWORD FOR " & straccount & " = PASSWORD(" & strpassx & ")"
            Else
                mySQL = ""
            End If
            If mySQL <> "" Then
                Cmd = New MySqlCommand(mySQL, mycn)
                Cmd.ExecuteNonQuery()
            End If

            If strstat = "D" Then
                MessageBox.Show(strusrid & " telah dihapus")
            Else
                MessageBox.Show(strusrid & " telah disimpan")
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

End Class
