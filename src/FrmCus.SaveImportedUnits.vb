' Replaces the whole contents of master_customer_max_unit with the valid rows of DtUnitI inside
' one MySQL transaction. Each qualifying row becomes a parameterized INSERT appended to a
' RichTextBox used as a text buffer, with its parameters collected in a matching list. Every 500
' rows the buffer runs as one multi-statement command and is then cleared. Any failure is rethrown
' to the outer handler, which passes the transaction to PRollback and shows the error.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports LumenWorks.Framework.IO.Csv
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmCus
    Inherits System.Windows.Forms.Form

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' The button is hidden here, and nothing in this method makes it visible again.
        BtnSave.Visible = False
        Cursor = Cursors.WaitCursor
        Dim Strsql As String
        Strsql = ""
        Dim Cmd3 As New MySqlCommand
        Dim Conn3 As New MySqlConnection
        Dim Tampung As New RichTextBox
        Dim Batchcount As Integer = 0
        Dim Params As New List(Of MySqlParameter)
        Dim Trans As MySqlTransaction = Nothing
        Dim Saved As Boolean = False

        Conn3 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Try
            Conn3.Open()
            Trans = Conn3.BeginTransaction()

            Try
                ' The delete shares the transaction with the inserts, so the table is emptied only
                ' if the whole import commits.
                Cmd3 = New MySqlCommand("delete from master_customer_max_unit", Conn3, Trans)
                Cmd3.ExecuteNonQuery()
            Catch ex As Exception
                Throw
            End Try

            For Each datarow In DtUnitI.Rows
                ' A row is kept only if columns 1 to 3 are non-blank and column 4 is non-null and
                ' above zero; column 2 is checked but never inserted.
                If datarow(1).ToString.Trim <> "" AndAlso datarow(2).ToString.Trim <> "" AndAlso datarow(3).ToString.Trim <> "" AndAlso Not IsDBNull(datarow(4)) AndAlso datarow(4) > 0 Then
                    Batchcount = Batchcount + 1
                    Strsql = " INSERT INTO master_customer_max_unit(`user_edit`,`grpe`,`branch`,`cd_cust`,`product`,`qty`)"
                    ' Names carry the batch counter so they stay unique within one command, e.g.
                    ' the third row uses @usr3 through @qty3.
                    Strsql = Strsql & " VALUES(@usr" & Batchcount & ",@grp" & Batchcount & ",@bra" & Batchcount & ",@cust" & Batchcount & ",@prod" & Batchcount & ",@qty" & Batchcount & ");"
                    Params.AddRange({New MySqlParameter("@usr" & Batchcount, strusr), New MySqlParameter("@grp" & Batchcount, strgrp), New MySqlParameter("@bra" & Batchcount, strgbra), New MySqlParameter("@cust" & Batchcount, datarow(1)), New MySqlParameter("@prod" & Batchcount, datarow(3)), New MySqlParameter("@qty" & Batchcount, datarow(4))})
                    Tampung.AppendText(Strsql & vbNewLine)
                End If
                If Batchcount = 500 Then
                    Try
                        Cmd3 = New MySqlCommand(Tampung.Text, Conn3, Trans)
                        Cmd3.Parameters.AddRange(Params.ToArray())
                        Cmd3.ExecuteNonQuery()
                    Catch ex As Exception
                        Throw
                    End Try
                    ' Resetting to 0 lets parameter names restart at 1 in the next batch.
                    Batchcount = 0
                    Tampung.Text = ""
                    Params.Clear()
                End If
            Next
            ' This flushes any remaining rows; 1203 valid rows run as 500, 500, then 203 here.
            If Tampung.Text <> "" Then
                Try
                    Cmd3 = New MySqlCommand(Tampung.Text, Conn3, Trans)
                    Cmd3.Parameters.AddRange(Params.ToArray())
                    Cmd3.ExecuteNonQuery()
                Catch ex As Exception
                    Throw
                End Try
            End If
            Trans.Commit()
            Saved = True

        Catch ex As Exception
            ' Trans is still Nothing if Open or BeginTransaction failed.
            PRollback(Trans)
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Conn3.Close()
        Tampung.Dispose()
        Cursor = Cursors.Default
        If Saved Then
            MessageBox.Show("Data telah disimpan")
        End If
    End Sub

End Class
