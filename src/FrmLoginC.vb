' Lets a user change their own MySQL account password. The old password is checked by opening a
' connection with it to the main database. Success sets BooLewat, which gates the new-password
' box, the confirm box and the OK button. OK reconnects to the mysql schema with the old password,
' runs SET PASSWORD for the user, then closes the form.
Imports MySql.Data.MySqlClient

Public Class FrmLoginC
    ''' <summary>
    ''' True only after the old password has opened a connection. It is reset on load and on every
    ''' Enter in the old-password box, so a failed retry locks the later steps again.
    ''' </summary>
    Private BooLewat As Boolean
    Private NorneMex1 As New NorneMex

    Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub FrmLoginC_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        BooLewat = False
    End Sub

    Private Sub TBoxOPass_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxOPass.KeyUp
        If e.KeyCode = Keys.Enter Then
            BooLewat = False
            Dim NorneMex2 As New NorneMex
            Dim myCon As MySqlConnection = New MySqlConnection
            ' Opening this connection is the only check of the old password. It uses the trimmed,
            ' lowercased name from LblUser and the main database name held in StrdbMain.
            myCon = NorneMex2.F_con(Strsvr, LblUser.Text.Trim.ToLower, TBoxOPass.Text, StrdbMain)
            Try
                myCon.Open()
                BooLewat = True
                ErrProv.SetError(TBoxOPass, "")
                myCon.Close()
                TBoxNPass.Focus()
            Catch ex As Exception
                ' Any failure to open is shown as a wrong password, and focus stays on the
                ' old-password box.
                myCon.Close()
                ErrProv.SetError(TBoxOPass, "Kata Sandi Salah, Silahkan mencoba lagi")
                TBoxOPass.Focus()
            End Try
        End If

    End Sub
    Private Sub TBoxNPass_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxNPass.KeyUp
        Dim NorneMex2 As New NorneMex
        ' Typing any key here before verification sends the user back to the old-password box.
        If Not BooLewat Then
            ErrProv.SetError(TBoxOPass, "Kata Sandi Salah, Silahkan mencoba lagi")
            TBoxOPass.Focus()
            Exit Sub
        ElseIf e.KeyCode = Keys.Enter Then
            TBoxCPass.Focus()
        End If

    End Sub
    Private Sub TBoxCPass_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxCPass.KeyUp

        Dim NorneMex2 As New NorneMex
        If Not BooLewat Then
            ErrProv.SetError(TBoxOPass, "Kata Sandi Salah, Silahkan mencoba lagi")
            TBoxOPass.Focus()
            Exit Sub
        ElseIf e.KeyCode = Keys.Enter Then
            ' A mismatch keeps focus off OK. The same check is repeated in BtnOk_Click because OK
            ' can be clicked directly.
            If TBoxNPass.Text <> TBoxCPass.Text Then
                ErrProv.SetError(TBoxCPass, "Kata Sandi Baru dan Kata Sandi Konfirmasi tidak sama, Silahkan mencoba lagi")
                TBoxCPass.Focus()
                Exit Sub
            End If
            BtnOk.Focus()
        End If
    End Sub
    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        Dim NorneMex2 As New NorneMex
        If Not BooLewat Then
            ErrProv.SetError(TBoxOPass, "Kata Sandi Salah, Silahkan mencoba lagi")
            TBoxOPass.Focus()
            Exit Sub
        End If
        If TBoxNPass.Text <> TBoxCPass.Text Then
            ErrProv.SetError(TBoxCPass, "Kata Sandi Baru dan Kata Sandi Konfirmasi tidak sama, Silahkan mencoba lagi")
            TBoxCPass.Focus()
            Exit Sub
        End If
        ' This test runs after the match test, so two empty boxes pass the match and are stopped
        ' here.
        If TBoxNPass.Text = "" Then
            ErrProv.SetError(TBoxNPass, "Kata Sandi Baru tidak boleh kosong, Silahkan mencoba lagi")
            TBoxNPass.Focus()
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim myConN As MySqlConnection = New MySqlConnection
        myConN = NorneMex2.F_con(Strsvr, LblUser.Text.ToLower, TBoxOPass.Text, "mysql")
        Try
            myConN.Open()
            Dim myCmd As MySqlCommand
            Dim str As String = ""
            ' Both values are escaped before being quoted into the statement. The host '%' selects
            ' the account entry that matches any host.
            str = "SET PASSWORD FOR '" & MySqlHelper.EscapeString(LblUser.Text.ToLower) & "'@'%' = PASSWORD('" & MySqlHelper.EscapeString(TBoxNPass.Text) & "');"
            myCmd = New MySqlCommand(str, myConN)
            myCmd.ExecuteNonQuery()

            MessageBox.Show("Kata Sandi yang baru telah disimpan")

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ' The connection is closed after either branch. The form then closes even when the change
        ' failed, so retrying means reopening it.
        myConN.Close()

        Me.Close()


    End Sub
End Class
