' Handles a bulk top-up request for one canvasser phone number. After confirmation and non-empty
' checks, it looks up `master_sales` for an active record with that phone in the current branch.
' Only if that record has a non-empty code does it insert one `api_bulk` row per non-blank line of
' the message box, all in a single statement. The same connection object is opened and closed
' separately for the lookup and for the insert.
Imports MySql.Data.MySqlClient
Public Class FrmInvBulk
    Dim NorneMex1 As New NorneMex
    Private Sub BtnBulk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBulk.Click
        If MessageBox.Show("Proses kirim Bulk Topup mau dilanjutkan ??", "Bulk Topup", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            If TBoxHpBulk.Text = "" Then MessageBox.Show("No HP Canvasser tidak boleh kosong") : Exit Sub
            If TBoxPesanBulk.Text = "" Then MessageBox.Show("Pesan tidak boleh kosong") : Exit Sub
            ' Set to True only when the lookup's first row has a non-empty code; a lookup
            ' exception leaves it False, so sending is refused.
            Dim bhasil As Boolean = False
            Dim ObteNiaTra1 As New ObteNiaTra
            Dim cmd As MySqlCommand
            Dim strsql As String
            Dim MyConn As New MySqlConnection
            MyConn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
            Dim rd As MySqlDataReader
            Try
                MyConn.Open()
                strsql = "select code from master_sales where `status`='1' and branch=@branch and hp=@hp "
                cmd = New MySqlCommand(strsql, MyConn)
                cmd.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                cmd.Parameters.AddWithValue("@hp", TBoxHpBulk.Text.Trim)
                rd = cmd.ExecuteReader
                ' Only the first row is examined; a null or empty code exits without approving.
                Do While rd.Read
                    Dim ages As String = IIf(IsDBNull(rd.Item("code")) = True, "", rd.Item("code"))
                    If ages = "" Then Exit Do
                    bhasil = True
                    Exit Do
                Loop
                rd.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            MyConn.Close()

            If bhasil = False Then MessageBox.Show("Canvasser ini untuk sementara tidak boleh melakukan transaksi, Hub Admin") : Exit Sub
            ' Serves only as a text buffer for building the VALUES list.
            Dim Turltelp As New RichTextBox
            Dim idx As Integer = 0
            Dim prms As New List(Of MySqlParameter)
            ' Example: lines "A", "", "B" add "values (@usr,@grp,@bra,@hp,@msg0)" and
            ' ",(@usr,@grp,@bra,@hp,@msg1)"; idx counts kept lines only, so names stay contiguous.
            For Each s As String In TBoxPesanBulk.Lines()
                If s.ToString.Trim <> "" Then
                    If Turltelp.Text = "" Then
                        Turltelp.AppendText("values (@usr,@grp,@bra,@hp,@msg" & idx & ")" & vbCrLf)
                    Else
                        Turltelp.AppendText(",(@usr,@grp,@bra,@hp,@msg" & idx & ")" & vbCrLf)
                    End If
                    prms.Add(New MySqlParameter("@msg" & idx, s.ToString.Trim))
                    idx += 1
                End If
            Next
            If Turltelp.Text <> "" Then
                Turltelp.Text = "INSERT INTO api_bulk (`user_edit`,grpe,`branch`,`nohp`,`msg`) " & Turltelp.Text & "; "
                Try
                    MyConn.Open()
                    cmd = New MySqlCommand(Turltelp.Text, MyConn)
                    ' These four parameters are shared by every row of the insert.
                    cmd.Parameters.AddWithValue("@usr", strusr)
                    cmd.Parameters.AddWithValue("@grp", strgrp)
                    cmd.Parameters.AddWithValue("@bra", strgbra)
                    cmd.Parameters.AddWithValue("@hp", TBoxHpBulk.Text.Trim)
                    For Each prm As MySqlParameter In prms
                        cmd.Parameters.Add(prm)
                    Next
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    MyConn.Close()
                    Exit Sub
                End Try
                MyConn.Close()

            End If

            ' Reached after a successful insert, or when every line was blank.
            TBoxPesanBulk.Text = ""
        End If
    End Sub
End Class
