Imports MySql.Data.MySqlClient

Partial Public Class FrmSM

    ''' <summary>
    ''' PTransferData_all moves the employee TBoxNik.Text to the branch picked in CboBra (its code
    ''' is cell 1 of the active row, as CboBra_ValueChanged reads it) in the personalia data.
    ''' </summary>
    Sub PTransferData_all()
        Me.Cursor = Cursors.WaitCursor
        Dim strnbra As String = ""
        Try
            strnbra = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        mycn = NorneMex1.F_con(strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()
            myCommand = New MySqlCommand("UPDATE `apk_pribadi` SET `cd_branch`=@nbra WHERE `nik`=@nik", mycn)
            myCommand.Parameters.AddWithValue("@nbra", strnbra)
            myCommand.Parameters.AddWithValue("@nik", TBoxNik.Text.Trim)
            myCommand.ExecuteNonQuery()
            MessageBox.Show("Data karyawan sudah dipindahkan")
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub
End Class
