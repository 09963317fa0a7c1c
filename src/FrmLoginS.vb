Imports MySql.Data.MySqlClient

Public Class FrmLoginS
    ''' <summary>
    ''' Screen key set by the caller before the form is used; it is lower-cased and chooses the
    ''' check: "inv", "sinjual1" or group access for any other module.
    ''' </summary>
    Public strkdmdl As String
    Private Sub FrmLoginS_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The user ID box gets focus every time the form is activated, not only on first show.
        TboxUserid.Select()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' An empty user ID stops here, before any connection is made.
        If TboxUserid.Text = "" Then : ErrProv.SetError(TboxUserid, "Baris Pemakai tidak boleh kosong")
            TboxUserid.Focus()
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        Dim connection1 As New MySqlConnection
        Dim corp As New NorneMex
        ' For "inv" the typed credentials open the main connection itself; every other module uses
        ' the stored shared credentials.
        If strkdmdl.ToLower = "inv" Then
            connection1 = corp.F_con(Strsvr, TboxUserid.Text, TBoxPass.Text, StrdbMain)
        Else
            connection1 = corp.F_con(Strsvr, strusr, strpass, StrdbMain)
        End If
        ' Cleared first, so only a successful check below sets the approver that callers read
        ' after the form closes.
        strusrapprove = ""
        Try

            ' Other modules test the typed credentials on a separate connection; a rejected login
            ' raises a MySqlException and goes to the Catch.
            If strkdmdl.ToLower <> "inv" AndAlso strkdmdl.ToLower <> "sinjual1" Then
                Using connAuth As MySqlConnection = corp.F_con(Strsvr, TboxUserid.Text, TBoxPass.Text, StrdbMain)
                    connAuth.Open()
                    connAuth.Close()
                End Using
            End If

            connection1.Open()
            Dim strselect As String = ""
            ' "sinjual1" checks the sales password for branch strgbra, while the others check the
            ' group access flags for this screen key.
            If strkdmdl.ToLower = "sinjual1" Then
                strselect = "SELECT `password` FROM `master_sales` WHERE `branch`=@branch and `code`=@userid"
            Else
                strselect = "SELECT a.`special`,a.`Approved` FROM `master_group_access` a, `master_module` b, `master_user` c   WHERE a.`module`=b.`code` and a.`group`=c.`group` and b.`screen_key`=@screenkey and c.`userid`=@userid"
            End If
            If Not strselect = "" Then
                Dim cmdselect As New MySqlCommand(strselect, connection1)
                ' All three parameters are always added, and each query uses only the ones it
                ' names.
                cmdselect.Parameters.AddWithValue("@branch", strgbra)
                cmdselect.Parameters.AddWithValue("@screenkey", strkdmdl)
                cmdselect.Parameters.AddWithValue("@userid", TboxUserid.Text)
                Dim drdr As MySqlDataReader = cmdselect.ExecuteReader
                ' Any matching row can grant approval, for example a group row with Approved = 1
                ' sets strusrapprove to the lower-cased user ID.
                While drdr.Read = True
                    If strkdmdl.ToLower = "sinjual1" Then
                        ' A null password counts as empty, and a non-empty one is decrypted before
                        ' it is compared with the typed text.
                        Dim pass As String = IIf(IsDBNull(drdr("password")) = True, "", drdr("password"))
                        If Not pass = "" Then
                            pass = corp.DecryptText(pass)
                        End If
                        If TBoxPass.Text = pass Then strusrapprove = TboxUserid.Text.ToLower
                    ElseIf drdr("special") = 1 Or drdr("approved") = 1 Then
                        strusrapprove = TboxUserid.Text.ToLower
                    End If
                End While
                drdr.Close()
            Else
                If strkdmdl.ToLower = "sinjual1" Then strusrapprove = TboxUserid.Text.ToLower
            End If

            connection1.Close()
            ' The form closes whether or not approval was granted, so callers must check
            ' strusrapprove.
            Me.Close()
        Catch ex As MySqlException
            ' Only MySqlException is caught; the form stays open for another try.
            MessageBox.Show("Pemakai atau Kata Sandi salah, silahkan ulangi lagi", "Informasi Login", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TboxUserid.Focus()
            Me.Cursor = Cursors.Default
            connection1.Close()
            Exit Sub
        End Try
        connection1.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Cancel leaves no approver set.
        strusrapprove = ""
        Me.Close()
    End Sub

    Private Sub TboxUserid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxUserid.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPass.Focus()
            Case Keys.F1
                TTip.GetUltraToolTip(TboxUserid).ToolTipText = "Masukan Nama User"
                TTip.ShowToolTip(TboxUserid)
        End Select
    End Sub

    Private Sub TBoxPass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPass.KeyDown

        Select Case e.KeyValue
            Case Keys.Enter
                BtnOk.Focus()
                Dim ea As New EventArgs
                ' Enter in the password box submits by calling the OK handler directly.
                BtnOk_Click(BtnOk, ea)
            Case Keys.Escape
                TboxUserid.Focus()
            Case Keys.F1

        End Select
    End Sub

End Class
