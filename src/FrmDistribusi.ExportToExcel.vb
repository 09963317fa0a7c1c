' When the export button is clicked, the cluster grid is written to an .xls file on drive D whose
' name is built from the report type, branch, report choice and date range.
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel
Partial Public Class FrmDistribusi
    Inherits System.Windows.Forms.Form

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        If GrdCLuster.Rows.Count > 0 Then
            ' The branch starts as strgbra; when the combo is visible, it becomes column 1 of the
            ' first DtBra row whose column 0 matches the trimmed combo text.
            Dim strgCabang As String = strgbra
            If CboBra.Visible Then
                For Each dr As DataRow In DtBra.Rows
                    If CboBra.Text.Trim = dr.Item(0).ToString.Trim Then
                        strgCabang = CStr(dr.Item(1))
                        Exit For
                    End If
                Next

            End If
            ' If neither radio button is checked, the title stays empty and the file name begins
            ' with an underscore.
            Dim strgTitle As String = ""
            If Rbtn1.Checked = True Then strgTitle = "SP"
            If RBtn2.Checked = True Then strgTitle = "VF"

            Try
                ' Only the day of Dtp1 appears, followed by the day, month name and year of Dtp2.
                GrdExcelExp.Export(GrdCLuster, "d:\" & strgTitle & "_" & CBoxLaporan.Text.Trim & "_" & strgCabang & "_" & Dtp1.Value.ToString("dd-") & Dtp2.Value.ToString("dd MMM yyyy") & ".xls")
                MessageBox.Show("Data telah diexport ke d:\" & strgTitle & "_" & CBoxLaporan.Text.Trim & "_" & strgCabang & "_" & Dtp1.Value.ToString("dd-") & Dtp2.Value.ToString("dd MMM yyyy") & ".xls")
            Catch ex As Exception
                ' Any export error is shown only as its message.
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

End Class
