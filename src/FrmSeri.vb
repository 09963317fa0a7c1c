''' <summary>
''' Form whose only code is an empty Load handler.
''' </summary>
Public Class FrmSeri

    Private Sub FrmSeri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
