''' <summary>
''' Shows the program's name and version from My.Application.Info.
''' </summary>
Public Class FrmAbout

    Private Sub FrmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strNama As String = My.Application.Info.Title
        If strNama = "" Then strNama = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        Me.Text = "Tentang " & strNama
        LblNama.Text = IIf(My.Application.Info.ProductName = "", strNama, My.Application.Info.ProductName)
        LblVersi.Text = "Versi " & My.Application.Info.Version.ToString
        LblCopyright.Text = My.Application.Info.Copyright
        LblKet.Text = My.Application.Info.Description
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.Close()
    End Sub
End Class
