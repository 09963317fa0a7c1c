Imports MySql.Data
Imports MySql.Data.MySqlClient
Partial Public Class FrmTrxImport
    Inherits System.Windows.Forms.Form

    Public Sub PSaveBank()
        Me.Cursor = Cursors.WaitCursor
        Dim Con As New MySqlConnection
        Dim DR As MySqlDataReader
        Dim i, Kol As Integer
        Dim Command As MySqlCommand
        Dim Query, Query2 As String
        Dim Msg As String
        Dim Trdate As Date
        Dim rs As New RichTextBox
        Dim Jumlahd, Jumlahk As Decimal
        Con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        i = 0
        Try
            Con.Open()
            Query = "SELECT `number` FROM master_running_number WHERE `branch`=@branch AND `formcode`='JBK'"
            Command = New MySqlCommand(Query, Con)
            Command.Parameters.AddWithValue("@branch", strgbra)
            DR = Command.ExecuteReader
            While DR.Read
                i = IIf(IsDBNull(DR("number")) = True, 0, DR("number"))
                Exit While
            End While
            DR.Close()

            Query = "UPDATE `master_running_number` SET `number`=" & i + Dttrx.Rows.Count & " WHERE `branch`=@branch AND `formcode`='JBK'"
            Command = New MySql.Data.MySqlClient.MySqlCommand(Query, Con)
            Command.Parameters.AddWithValue("@branch", strgbra)
            Command.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message) : Con.Close() : Me.Cursor = Cursors.Default : Exit Sub
        End Try
        Con.Close()
        For Each row As Object In Dttrx.Rows
            i += 1
            row(8) = i
        Next
        Jumlahd = 0
        Jumlahk = 0
        Kol = 0
        For Each row As Object In Dttrx.Rows
            Jumlahd = 0
            Jumlahk = 0
            Query = ""
            Trdate = CDate(row(2))
            For Each r As DataRow In DtTrxd.Select("no=" & row(0), "no")
                If Query = "" Then
                    Query = " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & row(8) & "','" & MySqlHelper.EscapeString(r(0).ToString.Replace("-", "")) & "',''," & FSqlNum(r(2) + r(3)) & ",'" & MySqlHelper.EscapeString(r(7).ToString) & "','" & MySqlHelper.EscapeString(r(4).ToString) & "')"
                Else
                    Query += " ,('" & strusr & "','" & strgrp & "','" & strgbra & "','" & row(8) & "','" & MySqlHelper.EscapeString(r(0).ToString.Replace("-", "")) & "',''," & FSqlNum(r(2) + r(3)) & ",'" & MySqlHelper.EscapeString(r(7).ToString) & "','" & MySqlHelper.EscapeString(r(4).ToString) & "')"
                End If
                Jumlahd += r(2)
                Jumlahk += r(3)
            Next
            If Query <> "" Then
                Kol += 1
                Query = "INSERT INTO `trdjbfa`(`user_edit`,`grpe`,`branch`,`trno`,`norek`,`kd_dep`,`jumlah`,`noref`,`Remarks`) " & Query & "; "

                Query += " INSERT INTO trhjbfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis_jurnal`,`no_bukti`,`norek`,`Remarks`,`total`)"
                Query += " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & row(8) & "','" & Trdate.ToString("yyyyMMdd") & "','" & MySqlHelper.EscapeString(row(7).ToString) & "','" & MySqlHelper.EscapeString(row(3).ToString) & "','" & MySqlHelper.EscapeString(row(9).ToString.Replace("-", "")) & "','" & MySqlHelper.EscapeString(row(5).ToString) & "'," & FSqlNum(Jumlahd + Jumlahk) & ");"

                rs.AppendText(Query & vbCrLf)
            End If
            If Kol = 100 Then
                Call PSavedother(rs.Text)
                Kol = 0
                rs.Text = ""
            End If
        Next
        If Kol > 0 Then
            Call PSavedother(rs.Text)
            rs.Text = ""
        End If
        Me.Cursor = Cursors.Default

    End Sub
    Public Sub PSaveUMUM()
        Me.Cursor = Cursors.WaitCursor
        Dim Con As New MySqlConnection
        Dim DR As MySqlDataReader
        Dim i, Kol As Integer
        Dim Command As MySqlCommand
        Dim Query, Query2 As String
        Dim Msg As String
        Dim Trdate As Date
        Dim rs As New RichTextBox
        Dim Jumlahd, Jumlahk As Decimal
        Con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        i = 0
        Try
            Con.Open()
            Query = "SELECT `number` FROM master_running_number WHERE `branch`=@branch AND `formcode`='JVC'"
            Command = New MySqlCommand(Query, Con)
            Command.Parameters.AddWithValue("@branch", strgbra)
            DR = Command.ExecuteReader
            While DR.Read
                i = IIf(IsDBNull(DR("number")) = True, 0, DR("number"))
                Exit While
            End While
            DR.Close()

            Query = "UPDATE `master_running_number` SET `number`=" & i + Dttrx.Rows.Count & " WHERE `branch`=@branch AND `formcode`='JVC'"
            Command = New MySql.Data.MySqlClient.MySqlCommand(Query, Con)
            Command.Parameters.AddWithValue("@branch", strgbra)
            Command.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message) : Con.Close() : Me.Cursor = Cursors.Default : Exit Sub
        End Try
        Con.Close()
        For Each row As Object In Dttrx.Rows
            i += 1
            row(8) = i
        Next
        Jumlahd = 0
        Jumlahk = 0
        Kol = 0
        For Each row As Object In Dttrx.Rows
            Jumlahd = 0
            Jumlahk = 0
            Query = ""
            Trdate = CDate(row(2))
            For Each r As DataRow In DtTrxd.Select("no=" & row(0), "no")
                If Query = "" Then
                    Query = " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & row(8) & "','" & MySqlHelper.EscapeString(r(0).ToString.Replace("-", "")) & "',''," & FSqlNum(r(2)) & "," & FSqlNum(r(3)) & ",'" & MySqlHelper.EscapeString(r(7).ToString) & "','" & MySqlHelper.EscapeString(r(4).ToString) & "')"
                Else
                    Query += " ,('" & strusr & "','" & strgrp & "','" & strgbra & "','" & row(8) & "','" & MySqlHelper.EscapeString(r(0).ToString.Replace("-", "")) & "',''," & FSqlNum(r(2)) & "," & FSqlNum(r(3)) & ",'" & MySqlHelper.EscapeString(r(7).ToString) & "','" & MySqlHelper.EscapeString(r(4).ToString) & "')"
                End If
                Jumlahd += r(2)
                Jumlahk += r(3)
            Next
            If Query <> "" Then
                Kol += 1
                Query = "INSERT INTO `trdjvfa`(`user_edit`,`grpe`,`branch`,`trno`,`norek`,`kd_dep`,`debet`,`kredit`,`noref`,`Remarks`) " & Query & "; "

                Query += " INSERT INTO trhjvfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis_jurnal`,`no_bukti`,`kd_jurnal`,`Remarks`,`debet`,`kredit`)"
                Query += " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & row(8) & "','" & Trdate.ToString("yyyyMMdd") & "','" & MySqlHelper.EscapeString(row(7).ToString) & "','" & MySqlHelper.EscapeString(row(3).ToString) & "','','" & MySqlHelper.EscapeString(row(5).ToString) & "'," & FSqlNum(Jumlahd) & "," & FSqlNum(Jumlahk) & ");"

                rs.AppendText(Query & vbCrLf)
            End If
            If Kol = 100 Then
                Call PSavedother(rs.Text)
                Kol = 0
                rs.Text = ""
            End If
        Next
        If Kol > 0 Then
            Call PSavedother(rs.Text)
            rs.Text = ""
        End If
        Me.Cursor = Cursors.Default
    End Sub

End Class
