' When the form closes, closes the port held in m_objComport if it is open, then disposes the
' form.
Imports System.IO.Ports
Partial Public Class FrmInvTSev
    Inherits System.Windows.Forms.Form

    Private Sub FrmInvTSev_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If m_objComport.IsOpened Then m_objComport.Close()
        Me.Dispose()
    End Sub

End Class
