Imports MySql.Data.MySqlClient

Partial Public Class FrmBackupkeHO
    Inherits System.Windows.Forms.Form

    Public Sub PTransferData_all1()
        Dim drow1 As DataRow

        Dim strnmzip As String
        Dim strnmzipdel As String
        Dim strfileuser As String

        Me.Cursor = Cursors.WaitCursor
        If Microsoft.VisualBasic.Right(TBoxLokasi.Text.Trim, 1) <> "\" Then
            TBoxLokasi.Text = TBoxLokasi.Text + "\"
        End If
        BtnBackup.Enabled = False

        strfileuser = Application.StartupPath + "\" + strgbra.Trim + "" + Microsoft.VisualBasic.Right("0" + CStr(Now.Day), 2) + "" + Microsoft.VisualBasic.Right("0" + CStr(Now.Month), 2) + "" + CStr(Now.Year) + "" + "_personal.txt"
        strnmzip = TBoxLokasi.Text + strgbra.Trim + "" + Microsoft.VisualBasic.Right("0" + CStr(Now.Day), 2) + "" + Microsoft.VisualBasic.Right("0" + CStr(Now.Month), 2) + "" + CStr(Now.Year) + "" + "_personal.zip"
        strnmzipdel = strgbra.Trim + "" + Microsoft.VisualBasic.Right("0" + CStr(Now.Day), 2) + "" + Microsoft.VisualBasic.Right("0" + CStr(Now.Month), 2) + "" + CStr(Now.Year) + "" + "_personal.zip"

        If System.IO.File.Exists(strfileuser) = True Then
            Try
                System.IO.File.Delete(strfileuser)
            Catch ex As Exception
                MessageBox.Show("Error Code : " + ex.Message)
            End Try
        End If

        Dim Conect As New MySqlConnection
        Dim clsmb As New NorneMex
        Conect = clsmb.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Dim IO1 As New System.IO.StreamWriter(strfileuser)
        Dim drpicker1 As New DateTimePicker
        Try
            Conect.Open()

            Dim intfld As Integer = 0
            Dim intbnykdt As Integer = 0
            Dim strtfld As String = ""
            Dim nmtbl As String = ""
            Dim scom As String
            Dim MyCom As MySqlCommand
            Dim Myrd As MySqlDataReader
            Dim strfld As String
            Dim strtnilai As String
            Dim x1 As Integer
            Dim x2 As Integer
            Dim strisert As Boolean = True

            For Each drow1 In dttabel1.Rows
                nmtbl = CStr(drow1(0))
                strisert = True

                Try
                    scom = "SELECT * FROM `" + nmtbl.Trim + "`"
                    MyCom = New MySqlCommand(scom, Conect)
                    Myrd = MyCom.ExecuteReader

                    intfld = 0
                    intbnykdt = 0
                    strtnilai = ""

                    strtfld = ""

                    IO1.Write("DELETE FROM `" + nmtbl.Trim + "` WHERE `branch`='" + strgbra.Replace("\", "\\").Replace("'", "''") + "'; " + vbCr + vbLf)
                    IO1.Write("COMMIT; " + vbCr + vbLf)

                    Do While Myrd.Read()

                        If strtfld.Trim <> "" Then

                            If strisert = True Or intbnykdt >= 100 Then
                                intbnykdt = 0
                                IO1.Write("INSERT INTO `" + nmtbl.Trim + "` (" + strtfld + ") VALUES " + vbCr + vbLf)
                                strisert = False
                            End If

                            If strtnilai.Trim <> "" Then
                                intbnykdt = intbnykdt + 1
                                If intbnykdt >= 100 Then
                                    IO1.Write(" (" + strtnilai + " );" + vbCr + vbLf)
                                    IO1.Write("COMMIT; " + vbCr + vbLf)
                                    IO1.Write(vbCr + vbLf)
                                Else
                                    IO1.Write(" (" + strtnilai + " )," + vbCr + vbLf)
                                End If

                            End If
                        End If

                        If intfld = 0 Then
                            intfld = Myrd.FieldCount
                            strtfld = ""
                            For x1 = 0 To intfld - 1
                                If strtfld.Trim = "" Then
                                    strtfld = "`" + Myrd.GetName(x1).ToString.Trim + "`"
                                Else
                                    strtfld = strtfld + ",`" + Myrd.GetName(x1).ToString.Trim + "`"
                                End If
                            Next
                        End If

                        strtnilai = ""
                        For x2 = 0 To intfld - 1
                            strfld = ""

                            Try
                                Select Case Myrd.GetFieldType(x2).Name.ToString.ToLower.Trim

                                    Case "string"
                                        If IsDBNull(Myrd.Item(x2)) = True Then
                                            strfld = "null"
                                            GoTo Lanjut1
                                        End If
                                        strfld = Myrd.Item(x2).ToString
                                        strfld = strfld.Replace("\", "\\")
                                        strfld = strfld.Replace("'", "''")
                                        strfld = "'" + strfld + "'"

                                    Case "datetime"
                                        drpicker1.Value = CDate(Myrd.Item(x2))
                                        strfld = "'" + CStr(drpicker1.Value.Year) + "-" + CStr(drpicker1.Value.Month) + "-" + CStr(drpicker1.Value.Day) + " " + CStr(drpicker1.Value.Hour) + ":" + CStr(drpicker1.Value.Minute) + ":" + CStr(drpicker1.Value.Second) + "'"

                                    Case "decimal", "double", "single"
                                        strfld = IIf(IsDBNull(Myrd.Item(x2)) = True, "null", Convert.ToString(Myrd.Item(x2), System.Globalization.CultureInfo.InvariantCulture))

                                    Case Else
                                        strfld = IIf(IsDBNull(Myrd.Item(x2)) = True, "null", Myrd.Item(x2))

                                End Select
Lanjut1:
                            Catch ex As Exception
                                strfld = "null"
                            End Try

                            If strtnilai = "" Then
                                strtnilai = strfld
                            Else
                                strtnilai = strtnilai + "," + strfld
                            End If
                        Next
                        Application.DoEvents()
                    Loop
                    Myrd.Close()

                    If strtfld.Trim <> "" And strtnilai.Trim <> "" Then
                        If strisert = True Or intbnykdt >= 100 Then
                            intbnykdt = 0
                            IO1.Write("INSERT INTO `" + nmtbl.Trim + "` (" + strtfld + ") VALUES " + vbCr + vbLf)
                            strisert = False
                        End If

                        intbnykdt = intbnykdt + 1
                        IO1.Write(" (" + strtnilai + " );" + vbCr + vbLf)
                        IO1.Write("COMMIT; " + vbCr + vbLf)
                        IO1.Write(vbCr + vbLf)
                    End If

                Catch ex As Exception
                    If Myrd IsNot Nothing AndAlso Not Myrd.IsClosed Then Myrd.Close()
                    MessageBox.Show("Error code " + nmtbl.Trim + " : " + ex.Message)
                End Try

                Application.DoEvents()
            Next

        Catch ex As Exception
            MessageBox.Show("Error code " + ex.Message)
        End Try

        Conect.Close()
        IO1.Close()

        Dim zipOk As Boolean = False
        Try
            Dim Proses1 As New Process
            Dim ProsesInfo1 As New ProcessStartInfo
            ProsesInfo1.FileName = Application.StartupPath + "\7za.exe"
            ProsesInfo1.Arguments = "a -p """ + strnmzip + """ """ + strfileuser + """"
            ProsesInfo1.UseShellExecute = False
            ProsesInfo1.RedirectStandardInput = True
            Proses1.StartInfo = ProsesInfo1
            Proses1.Start()
            Proses1.StandardInput.WriteLine("ARCHIVE_PASSWORD")
            Proses1.StandardInput.Close()
            Proses1.WaitForExit()
            If Proses1.ExitCode <> 0 Then Throw New Exception("7za exit code " + CStr(Proses1.ExitCode) + " : " + strfileuser)
            zipOk = True

            If System.IO.File.Exists(strfileuser) = True Then
                Try
                    System.IO.File.Delete(strfileuser)
                Catch ex As Exception
                    MessageBox.Show("Error Code : " + ex.Message)
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show("Error code " + ex.Message)
        End Try
        Application.DoEvents()

        If zipOk And RBtn1.Checked = True Then
            MessageBox.Show("Backup Berhasil " + strnmzip)
        End If

        If zipOk And RBtn2.Checked = True Then
            PKirimFtp(strnmzip, strnmzipdel)
            MessageBox.Show("Backup Berhasil & sukses ditransfer ke HO (kecuali diatas ada muncul error)" + strnmzip)
        End If


        BtnBackup.Enabled = True
        Me.Cursor = Cursors.Default

    End Sub
    Sub PUpdate_ALL(ByVal strflname As String)

        Me.Cursor = Cursors.WaitCursor

        Dim strfl As String = strflname
        Dim strnmfl() As String
        Dim strnmflbapk As String = ""
        Dim strpath As String

        strnmfl = strfl.Split("\")
        strnmflbapk = ""

        strpath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\NorneMex"

        Try
            strnmflbapk = strnmfl(strnmfl.Count - 1)
            strnmflbapk = strpath + "\" + Microsoft.VisualBasic.Left(strnmflbapk, strnmflbapk.Length - 3) + "txt"
        Catch ex As Exception
            MessageBox.Show("Update Gagal File tidak ketemu")
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        Try
            Dim Proses1 As New Process
            Dim ProsesInfo1 As New ProcessStartInfo
            ProsesInfo1.FileName = Application.StartupPath + "\7za.exe"
            ProsesInfo1.Arguments = "e """ + strflname + """  -o""" + strpath + """ -aoa"
            ProsesInfo1.UseShellExecute = False
            ProsesInfo1.RedirectStandardInput = True
            Proses1.StartInfo = ProsesInfo1
            Proses1.Start()
            Proses1.StandardInput.WriteLine("ARCHIVE_PASSWORD")
            Proses1.StandardInput.Close()
            Proses1.WaitForExit()
        Catch ex As Exception
            MessageBox.Show("Error code " + ex.Message)
        End Try
        Application.DoEvents()


        Dim Mycon As New MySqlConnection
        Dim clsmb As New NorneMex
        Dim MyCom As MySqlCommand
        Dim StrDBftcat As String

        StrDBftcat = ""
        Try
            Dim IO3 As New System.IO.StreamReader(strnmflbapk)
            Dim strbs As String = ""
            Do While IO3.Peek <> -1
                strbs = IO3.ReadLine.Trim
                Exit Do
            Loop
            IO3.Close()

            If strbs.Trim <> "" Then
                If Microsoft.VisualBasic.Left(strbs, 1) = "#" Then
                    For x As Integer = strbs.Trim.Length To 0 Step -1
                        If Not IsNumeric(Microsoft.VisualBasic.Mid(strbs, x, 1)) Then
                            Exit For
                        End If
                        StrDBftcat = Microsoft.VisualBasic.Mid(strbs, x, 1) + StrDBftcat
                    Next
                End If
            End If
        Catch ex As Exception
        End Try
        Application.DoEvents()

        If Me.RBtnUD1.Checked = True Then
            Mycon = clsmb.F_con(Strsvr, strusr, strpass, StrdbMain)
        End If


        If Me.RBtnUD2.Checked = True Then
            Mycon = clsmb.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        End If

        Try
            Mycon.Open()
            Dim IO1 As New System.IO.StreamReader(strnmflbapk)
            Dim strnlFL As String

            Dim strNmTblFT As String = ""
            Dim stFld As String = ""
            Dim stNil As String = ""

            Dim str1 As String = ""
            RTBox.Text = ""

            Do While IO1.Peek <> -1
                strnlFL = IO1.ReadLine

                If Microsoft.VisualBasic.Left(strnlFL, 6) = "COMMIT" Or Microsoft.VisualBasic.Left(strnlFL, 13) = "UNLOCK TABLES" Then
                    RTBox.Text += strnlFL

                    Try
                        MyCom = New MySqlCommand(RTBox.Text, Mycon)
                        MyCom.CommandTimeout = 1000000
                        MyCom.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show("Error Code : " + ex.Message + vbCr + vbLf + RTBox.Text)
                    End Try

                    RTBox.Text = ""

                Else
                    RTBox.Text += strnlFL + vbLf
                End If

            Loop

            If RTBox.Text <> "" Then
                Try
                    MyCom = New MySqlCommand(RTBox.Text, Mycon)
                    MyCom.CommandTimeout = 1000000
                    MyCom.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show("Error Code : " + ex.Message + vbCr + vbLf + RTBox.Text)
                End Try
            End If

            MessageBox.Show("Update Berhasil " + strflname)

            IO1.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code : " + ex.Message)
        End Try

        Mycon.Close()
        Application.DoEvents()
        If System.IO.File.Exists(strnmflbapk) = True Then
            System.IO.File.Delete(strnmflbapk)
        End If

        Me.Cursor = Cursors.Default

    End Sub
    Sub PUpdate_ALL_tanpa_lock_table(ByVal strflname As String)

        Me.Cursor = Cursors.WaitCursor

        Dim strfl As String = strflname
        Dim strnmfl() As String
        Dim strnmflbapk As String = ""
        Dim strpath As String

        strnmfl = strfl.Split("\")
        strnmflbapk = ""

        strpath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\NorneMex"

        Try
            strnmflbapk = strnmfl(strnmfl.Count - 1)
            strnmflbapk = strpath + "\" + Microsoft.VisualBasic.Left(strnmflbapk, strnmflbapk.Length - 3) + "txt"
        Catch ex As Exception
            MessageBox.Show("Update Gagal File tidak ketemu")
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        Try
            Dim Proses1 As New Process
            Dim ProsesInfo1 As New ProcessStartInfo
            ProsesInfo1.FileName = Application.StartupPath + "\7za.exe"
            ProsesInfo1.Arguments = "e """ + strflname + """  -o""" + strpath + """ -aoa"
            ProsesInfo1.UseShellExecute = False
            ProsesInfo1.RedirectStandardInput = True
            Proses1.StartInfo = ProsesInfo1
            Proses1.Start()
            Proses1.StandardInput.WriteLine("ARCHIVE_PASSWORD")
            Proses1.StandardInput.Close()
            Proses1.WaitForExit()
        Catch ex As Exception
            MessageBox.Show("1Error code " + ex.Message)
        End Try
        Application.DoEvents()

        Dim Mycon As New MySqlConnection
        Dim clsmb As New NorneMex
        Dim MyCom As MySqlCommand
        Dim StrDBftcat As String

        StrDBftcat = ""
        Try
            Dim IO3 As New System.IO.StreamReader(strnmflbapk)
            Dim strbs As String = ""
            Do While IO3.Peek <> -1
                strbs = IO3.ReadLine.Trim
                Exit Do
            Loop
            IO3.Close()

            If strbs.Trim <> "" Then
                If Microsoft.VisualBasic.Left(strbs, 1) = "#" Then
                    For x As Integer = strbs.Trim.Length To 0 Step -1
                        If Not IsNumeric(Microsoft.VisualBasic.Mid(strbs, x, 1)) Then
                            Exit For
                        End If
                        StrDBftcat = Microsoft.VisualBasic.Mid(strbs, x, 1) + StrDBftcat
                    Next
                End If
            End If
        Catch ex As Exception
        End Try
        Application.DoEvents()

        If Me.RBtnUD1.Checked = True Then
            If StrDBftcat.Length = 6 And IsNumeric(StrDBftcat) = True Then
                If Microsoft.VisualBasic.Right(StrdbMain.Trim, StrDBftcat.Length) = StrDBftcat Then
                    Mycon = clsmb.F_con(Strsvr, strusr, strpass, StrdbMain)
                Else
                    Mycon = clsmb.F_con(Strsvr, strusr, strpass, StrdbMain + StrDBftcat)
                End If
            Else
                Mycon = clsmb.F_con(Strsvr, strusr, strpass, StrdbMain)
            End If

        End If

        If Me.RBtnUD2.Checked = True Then
            Mycon = clsmb.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        End If

        Try
            Mycon.Open()
            Dim IO1 As New System.IO.StreamReader(strnmflbapk)
            Dim strnlFL As String

            Dim strNmTblFT As String = ""
            Dim stFld As String = ""
            Dim stNil As String = ""

            Dim str1 As String = ""
            RTBox.Text = ""

            Do While IO1.Peek <> -1
                strnlFL = IO1.ReadLine

                If Microsoft.VisualBasic.Left(strnlFL, 6) = "COMMIT" Then
                    RTBox.Text += strnlFL

                    Try
                        MyCom = New MySqlCommand(RTBox.Text, Mycon)
                        MyCom.CommandTimeout = 100000
                        MyCom.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show("Error Code : " + ex.Message + vbCr + vbLf + RTBox.Text)
                    End Try

                    RTBox.Text = ""

                Else
                    RTBox.Text += strnlFL + vbLf
                End If

            Loop

            If RTBox.Text <> "" Then
                Try
                    MyCom = New MySqlCommand(RTBox.Text, Mycon)
                    MyCom.CommandTimeout = 100000
                    MyCom.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show("Error Code : " + ex.Message + vbCr + vbLf + RTBox.Text)
                End Try
            End If

            MessageBox.Show("Update Berhasil " + strflname)

            IO1.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code : " + ex.Message + vbCr + vbLf + RTBox.Text)
        End Try

        Mycon.Close()
        Application.DoEvents()

        If System.IO.File.Exists(strnmflbapk) = True Then
            System.IO.File.Delete(strnmflbapk)
        End If

        Me.Cursor = Cursors.Default

    End Sub
    Private Sub Btnbrowse2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btnbrowse2.Click
        FBrwK.FileName = ""
        FBrwK.Title = "Pilih file yang akan di koreksi ke NORNEMEX"
        FBrwK.InitialDirectory = "C:\"
        FBrwK.Filter = "File sql (*.sql) | *.sql"
        If FBrwK.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TBoxLokasi2.Text = FBrwK.FileName
        End If
    End Sub
    Private Sub BtnKoreksi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnKoreksi.Click
        If TBoxLokasi2.Text = "" Then
            MessageBox.Show("File tidak ketemu")
            TBoxLokasi2.Focus()
            Exit Sub

        End If
        If System.IO.File.Exists(TBoxLokasi2.Text) = False Then
            MessageBox.Show("File tidak ketemu")
            TBoxLokasi2.Focus()
            Exit Sub

        End If
        PUpdate_koreksi(TBoxLokasi2.Text)

    End Sub

End Class
