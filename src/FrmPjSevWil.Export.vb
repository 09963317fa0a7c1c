' Exports the cluster grid to an Excel file on drive D, named from a branch name plus the picked
' date's year and abbreviated month, and shows the resulting path or the error.
Partial Public Class FrmPjSevWil
    Inherits System.Windows.Forms.Form

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        ' With an empty grid nothing is exported and no message appears.
        If GrdCLuster.Rows.Count > 0 Then

            Dim VnmBra As String = strgbra

            If CboBra.Visible = True Then
                ' The first row whose first column matches the combo text supplies the branch
                ' name; with no match, strgbra stays.
                For Each rows As DataRow In DtBra.Rows
                    If CboBra.Text.Trim = rows.Item(0).ToString.Trim Then
                        VnmBra = rows.Item(1)
                        Exit For
                    End If
                Next
            End If

            Try
                ' Any export error is caught below and shown only as its message.
                GrdExcelExp.Export(GrdCLuster, "d:\" & VnmBra & DtpTgl.Value.ToString("yyyyMMM") & "_Cluster.xls")
                Windows.Forms.MessageBox.Show("Data telah diexport ke d:\" & VnmBra & DtpTgl.Value.ToString("yyyyMMM") & "_Cluster.xls")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

End Class
