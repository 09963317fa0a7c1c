Imports NorneMex.NorneMex
Public Class FrmLoginE

    Private Sub FrmLoginE_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each time the form is activated, focus returns to the authorization code box, since the
        ' computer code beside it is already filled in.
        TBoxCPass.Focus()
    End Sub

    Private Sub FrmLoginE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TTips.SetToolTip(TBoxNPass, "Berikan kode komputer ke HO untuk meminta kode Otorisasi")
        TTips.SetToolTip(BtnOk, "Tekan Tombol ini untuk Otorisasi ke Server")
        TTips.SetToolTip(BtnCancel, "Tekan Tombol ini untuk keluar dari proses edit")
        TTips.SetToolTip(TBoxCPass, "Masukkan kode otorisasi yang diberikan dari HO)")
        ' The computer code is read from panel index 7 of FrmMain's status bar, and BtnOk_Click
        ' compares the decrypted authorization code against this same text.
        TBoxNPass.Text = FrmMain.StBar.Panels(7).Text
        ' Resetting the flag on every load means closing with Cancel or the window button leaves
        ' it False, and only a matching code sets it True.
        BooPOSEdit = False
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub TBoxNPass_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNPass.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxCPass.Focus()
        End If
    End Sub

    Private Sub TBoxCPass_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxCPass.KeyUp
        If e.KeyCode = Keys.Enter Then
            BtnOk.Focus()
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim EMCrp As New NorneMex
        Dim StKDBrg As String = EMCrp.DecryptText(TBoxCPass.Text)
        ' A mismatch keeps the form open and flags the box, so the user can retry.
        If StKDBrg <> TBoxNPass.Text Then
            ErrProv.SetError(TBoxCPass, "Kode Otorisasi yang Anda masukkan salah")
        Else
            BooPOSEdit = True
            Me.Close()
        End If
    End Sub

End Class
