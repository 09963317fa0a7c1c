' Saves per-customer maximum unit quotas edited in a grid, and handles customer-grid navigation
' and inline target edits. PSavedUnit first checks that saving is allowed and that rows were
' edited, then turns each flagged row of DtUnit into an INSERT, UPDATE or DELETE on
' master_customer_max_unit and runs them all in one command. Activating a customer row loads data
' according to the active tab key. Pressing Enter in the target column writes that value to
' master_customer and moves editing to the next row. These routines share the connection settings
' (Strsvr, strusr, strpass, StrdbMain), the branch strgbra and the DtUnit table.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Partial Public Class FrmCus
    Inherits System.Windows.Forms.Form

#Region "Pengajuan Max Unit"
    Private Sub PSavedUnit(ByVal strslss As String)
        ' Pushes values still being edited in the grid into DtUnit before it is filtered below.
        GrdUnit.UpdateData()
        Me.Cursor = Cursors.WaitCursor
        Dim ck As Boolean = False

        ' When intspecial is zero the save is refused; the cursor is reset here because Exit Sub
        ' skips the reset at the end.
        If intspecial = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Tambah Deposit Unit, Hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim drUnit As DataRow()
        ' This only tests that at least one row has Jumlah or upd above zero; the rows actually
        ' saved are chosen by a different filter below.
        drUnit = DtUnit.Select("Jumlah>0 or upd>0", "Jumlah")
        For Each drh As DataRow In drUnit
            ck = True
            Exit For
        Next
        If ck = False Then
            MessageBox.Show("Tidak ada denom yang diisi")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim rch As New RichTextBox
        Dim mycon As New MySqlConnection
        Dim mycomd As New MySqlCommand
        Dim mySQL As String
        Dim prms As New List(Of MySqlParameter)
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            mycon.Open()
            Dim drUp As DataRow
            Dim n As Integer = 0
            ' Columns are read by position: index 1 becomes @prd, index 2 @qty, index 3 selects
            ' the insert path and index 4 the update/delete path.
            For Each drUp In DtUnit.Select("new>0 or upd>0", "new,upd")
                mySQL = ""
                ' The counter gives each statement its own parameter names so all of them can
                ' share one command, e.g. the second row uses @prd2 and @qty2.
                n += 1
                If drUp(3) > 0 Then
                    ' A new row whose quantity is zero or less yields no statement at all.
                    If drUp(2) > 0 Then
                        mySQL = "INSERT INTO `master_customer_max_unit`(`user_edit`,`grpe`,`branch`,`cd_cust`,`product`,`qty`) VALUES(@usr,@grp,@bra,@cust,@prd" _
                                & n & ",@qty" _
                                & n & ");"
                        prms.Add(New MySqlParameter("@prd" & n, drUp(1)))
                        prms.Add(New MySqlParameter("@qty" & n, drUp(2)))
                        rch.AppendText(mySQL & vbCrLf)
                    End If
                Else
                    If drUp(4) > 0 Then
                        ' For an existing row, a positive quantity updates the record, while zero
                        ' or less deletes it.
                        If drUp(2) > 0 Then
                            mySQL = "Update `master_customer_max_unit` Set `user_update`=@usr,`grpu`=@grp,`qty`=@qty" _
                                            & n & " where `branch`=@bra and `cd_cust`=@cust and `product`=@prd" _
                                            & n & ";"
                            prms.Add(New MySqlParameter("@prd" & n, drUp(1)))
                            prms.Add(New MySqlParameter("@qty" & n, drUp(2)))
                        Else
                            mySQL = "Delete from `master_customer_max_unit` where `branch`=@bra and `cd_cust`=@cust and `product`=@prd" _
                                                & n & ";"
                            prms.Add(New MySqlParameter("@prd" & n, drUp(1)))
                        End If
                        rch.AppendText(mySQL & vbCrLf)
                    End If
                End If
            Next
            ' The RichTextBox only accumulates statement text; if it stays empty nothing runs, yet
            ' the success message is still shown.
            If rch.Text.Trim <> "" Then
                mycomd = New MySqlCommand(rch.Text, mycon)
                ' These four parameters are added once and are shared by every statement in the
                ' batch.
                mycomd.Parameters.AddWithValue("@usr", strusr)
                mycomd.Parameters.AddWithValue("@grp", strgrp)
                mycomd.Parameters.AddWithValue("@bra", strgbra)
                mycomd.Parameters.AddWithValue("@cust", strslss)
                mycomd.Parameters.AddRange(prms.ToArray())
                mycomd.ExecuteNonQuery()
            End If

            strpes = ""
            MessageBox.Show("Max Unit telah disimpan")
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ' Runs after both success and failure, so the connection is closed and the form is cleared
        ' either way.
        mycon.Close()
        Me.Cursor = Cursors.Default
        Pclear()
    End Sub
#End Region

    Private Sub GrdCus_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdCus.AfterRowActivate
        ' Rows with an empty code cell load nothing.
        If GrdCus.ActiveRow.Cells(1).Text = "" Then Exit Sub
        ' The tab key is a string compared with the numeric cases 4 and 6; only tab 6 passes a
        ' trimmed code.
        Dim strtab As String = TabCtrl.ActiveTab.Key
        Select Case strtab
            Case 4
                PtampilHishP(GrdCus.ActiveRow.Cells(1).Text)
            Case 6
                ptampilUnit(GrdCus.ActiveRow.Cells(1).Text.Trim)
            Case Else
                ptampil2(GrdCus.ActiveRow.Cells(1).Text)
        End Select
    End Sub

    Private Sub GrdCus_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdCus.KeyUp
        GrdCus.UpdateData()
        ' Acts only on Enter, in a column whose name lowercases to "target", with a numeric value.
        If e.KeyCode = Keys.Enter AndAlso GrdCus.ActiveCell IsNot Nothing AndAlso GrdCus.ActiveCell.Column.ToString.ToLower = "target" AndAlso IsNumeric(GrdCus.ActiveCell.Value) Then
            Dim mycon As New MySqlConnection
            Dim mycomd As New MySqlCommand
            mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                mycon.Open()
                mySQL = "UPDATE `master_customer` SET `target`=@target WHERE `branch`=@branch and `code`=@code"
                mycomd = New MySqlCommand(mySQL, mycon)
                mycomd.Parameters.AddWithValue("@target", GrdCus.ActiveCell.Value)
                mycomd.Parameters.AddWithValue("@branch", strgbra)
                mycomd.Parameters.AddWithValue("@code", GrdCus.ActiveRow.Cells(1).Text)
                mycomd.ExecuteNonQuery()
            Catch ex As Exception
                ' On failure the connection is closed and the method leaves without moving to
                ' another row.
                mycon.Close()
                MessageBox.Show("Error code: " & ex.Message)
                Exit Sub
            End Try
            mycon.Close()
            ' Unless this is the last row, moves to the next row, activates cell 10 and sends F2
            ' so the next value can be typed at once.
            If GrdCus.ActiveRow.Index < GrdCus.Rows.Count - 1 Then
                GrdCus.Rows(GrdCus.ActiveRow.Index + 1).Activate()
                GrdCus.ActiveRow.Cells(10).Activate()
                SendKeys.Send("{F2}")
            End If
        End If
    End Sub

End Class
