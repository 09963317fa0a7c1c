' Handles two actions on the form: pressing Enter in the PO box moves focus onward, and the online
' button runs a stock reconciliation for each branch. The button asks for a date, reads the codes
' of active branches into a table, closes the connection, then calls Chk_Saldo_Awal_Online once
' per branch with a month-start date and the entered date.
Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    Private Sub TBoxPO_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPO.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Skips the combo box when it is disabled, so focus never lands on a control that
                ' cannot take input.
                If CboDari1.Enabled Then
                    CboDari1.Focus()
                Else
                    TBoxKet.Focus()
                End If
        End Select
    End Sub

    Private Sub Btnonline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnonline.Click
        Dim tgl As String

        tgl = InputBox("Masukan Tanggal (contoh: 20140825) :", "Rekon Stok Online", Now.ToString("yyyyMMdd"))
        ' InputBox returns an empty string when the user cancels, so nothing runs.
        If tgl = "" Then
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        Dim mySQLCamp As New MySql.Data.MySqlClient.MySqlConnection

        Dim myDataReaderCamp As MySql.Data.MySqlClient.MySqlDataReader

        mySQLCamp = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim dt As New DataTable
        Dim dtkolom As New DataColumn
        dtkolom.ColumnName = "code"
        dt.Columns.Add(dtkolom)

        Try
            mySQLCamp.Open()
            mySQL = "select code from master_branch_all where `status`=1 order by code"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mySQLCamp)
            myDataReaderCamp = myCommand.ExecuteReader
            Dim row As DataRow
            Do While myDataReaderCamp.Read
                row = dt.NewRow
                ' A null branch code is stored as an empty string, so the later string
                ' concatenation still works.
                row(0) = IIf(IsDBNull(myDataReaderCamp.Item("code")) = True, "", myDataReaderCamp.Item("code"))
                dt.Rows.Add(row)
            Loop
            myDataReaderCamp.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
            mySQLCamp.Close()
            Cursor = Cursors.Default
            Exit Sub
        End Try
        ' Reached only after success; a caught error closes the connection and ends the run above.
        mySQLCamp.Close()

        Dim branch As String
        branch = ""
        For Each drow In dt.Rows
            ' The start date is the entered date's year and month plus "01", so 20140825 gives
            ' 20140801.
            Chk_Saldo_Awal_Online(drow(0), Strings.Left(tgl, 6) + "01", tgl)
            If branch = "" Then
                branch = drow(0)
            Else
                branch = branch & ", " & drow(0)
            End If
        Next

        Cursor = Cursors.Default

        MessageBox.Show("Rekon Stok Online Selesai untuk cabang " + branch)
    End Sub
End Class
