Imports MySql.Data.MySqlClient
Partial Public Class FrmHitPrestasi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the stored results of the branch for the period in CboPeriod with the rows of
    ''' DtSales, in the columns Ptampil reads back.
    ''' </summary>
    Public Sub PSaved()
        If CboPeriod.Text = "" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim MySQLConn As MySqlConnection = F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MySQLConn.Open()
            myCommand = New MySqlCommand("", MySQLConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@periode", CboPeriod.Text)
            mySQL = "Delete FROM `mu_hit_prestasi` where branch=@branch and periode=@periode;"
            Dim n As Integer = 0
            For Each row As DataRow In DtSales.Rows
                mySQL = mySQL & " INSERT INTO `mu_hit_prestasi`(`branch`,`periode`,`cd_sls`,`b1`,`b2`,`b3`,`b4`,`b5`,`b6`,`b7`,`b8`,`total`,`prestasi_lama`,`prestasi_baru`,`t1`,`t2`,`t3`,`t4`,`t5`,`t6`,`t7`,`t8`) VALUES(@branch,@periode,@s" & n
                myCommand.Parameters.AddWithValue("@s" & n, row(20).ToString)
                For Each i As Integer In New Integer() {2, 3, 4, 5, 6, 7, 8, 9, 1, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19}
                    mySQL = mySQL & ",@v" & n & "_" & i
                    myCommand.Parameters.AddWithValue("@v" & n & "_" & i, IIf(IsDBNull(row(i)), 0, row(i)))
                Next
                mySQL = mySQL & ");"
                n += 1
            Next
            myCommand.CommandText = mySQL
            myCommand.ExecuteNonQuery()
            TBarM.Tools(1).SharedProps.Enabled = False
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MySQLConn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CboPeriod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboPeriod.ValueChanged
        Ptampil()
    End Sub

    Private Sub GridInsentif_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridInsentif.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

    ''' <summary>
    ''' Picks the Excel sheet of sales totals and reads it into DtSales.
    ''' </summary>
    Private Sub TBoxFIle_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxFIle.MouseClick
        OFD.Filter = "Excel (*.xls)|*.xls"
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TBoxFIle.Text = OFD.FileName
            PAmbil()
        End If
    End Sub

End Class
