Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography


Partial Public Class FrmBackupkeHO
    Inherits System.Windows.Forms.Form

    Sub PUpdate(ByVal strflname As String)
        Me.Cursor = Cursors.WaitCursor
        Dim tbl As New DataTable
        Dim dcol As DataColumn
        dcol = New DataColumn
        dcol.Caption = "isi"
        tbl.Columns.Add(dcol)
        Dim cn As New MySqlConnection
        Dim clsD As New NorneMex
        cn = clsD.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim cm As MySqlCommand
        Dim sr As StreamReader = Nothing
        Dim strBaris As String
        Dim strsTable, IsiField, strValue, strTStatus As String
        Dim drow As DataRow
        Dim intGagal As Integer = 0
        Try
            cn.Open()
            sr = New StreamReader(strflname)
            'baca dari text ke datatable
            strsTable = "" : IsiField = "" : strValue = "" : strTStatus = ""
            While sr.Peek <> -1
                strBaris = sr.ReadLine
                If Microsoft.VisualBasic.Left(strBaris, 1) = "#" Then
                    drow = tbl.NewRow
                    drow(0) = strBaris
                    tbl.Rows.Add(drow)
                Else
                    If strBaris.Trim <> "" Then
                        tbl.Rows(tbl.Rows.Count - 1)(0) = tbl.Rows(tbl.Rows.Count - 1)(0) & strBaris
                    End If
                End If
            End While
            Dim strInsert, arrfield(), arrValue(), arrStatus() As String
            For y = 0 To tbl.Rows.Count - 1
                strBaris = tbl.Rows(y)(0)
                If Microsoft.VisualBasic.Left(strBaris, 1) = "#" Then
                    Dim strjenis As String
                    strjenis = Mid(strBaris, 2, 1)
                    If strjenis = "1" Then
                        'nama tabel
                        strsTable = ""
                        IsiField = ""
                        strValue = ""
                        strTStatus = ""
                        strsTable = Microsoft.VisualBasic.Right(strBaris, strBaris.Length - 3)
                        If Microsoft.VisualBasic.Left(strsTable, 7).ToLower = "backup_" Then
                            strsTable = Microsoft.VisualBasic.Right(strsTable, strsTable.Length - 7)
                        End If
                    ElseIf strjenis = "2" Then 'nama field
                        IsiField = Microsoft.VisualBasic.Right(strBaris, strBaris.Length - 3)
                    ElseIf strjenis = "3" Then 'isi field
                        strValue = Microsoft.VisualBasic.Right(strBaris, strBaris.Length - 3)
                    ElseIf strjenis = "4" Then
                        strTStatus = Microsoft.VisualBasic.Right(strBaris, strBaris.Length - 3) 'status
                        Dim intstatus As Integer, strnilaistatus As String
                        intstatus = -1
                        strInsert = ""
                        strnilaistatus = ""
                        arrfield = IsiField.Replace("`", "``").Split(",")
                        arrValue = strValue.Replace("`", "``").Split("|")
                        arrStatus = strTStatus.Split("|")
                        For cc As Integer = 0 To arrValue.Count - 1
                            If arrValue(cc).ToLower.Trim = "status_transaksi" Then
                                intstatus = cc
                                Exit For
                            End If
                        Next
                        If intstatus >= 0 Then
                            strnilaistatus = arrStatus(intstatus)
                        End If
                        strsTable = strsTable.Trim.Replace("`", "``")
                        Select Case strnilaistatus
                            Case "'C'" 'insert
                                strInsert = "INSERT INTO `" & strsTable & "`("
                                For yy As Integer = 0 To arrValue.Count - 1
                                    If (arrValue(yy).ToLower.Trim <> "status_transaksi") And (arrValue(yy).Trim.ToLower <> "tgl_transaksi") And (arrValue(yy).Trim.ToLower <> "transfer_date") Then
                                        If strInsert.EndsWith("(") Then
                                            strInsert = strInsert & "`" & arrValue(yy).Trim & "`"
                                        Else
                                            strInsert = strInsert & ",`" & arrValue(yy).Trim & "`"
                                        End If
                                    End If
                                Next
                                strInsert = strInsert & ") VALUES("
                                For yy As Integer = 0 To arrStatus.Count - 1
                                    If (arrValue(yy).Trim.ToLower <> "status_transaksi") And (arrValue(yy).Trim.ToLower <> "tgl_transaksi") And (arrValue(yy).Trim.ToLower <> "transfer_date") Then
                                        If arrValue(yy).Trim.ToLower = "transfer" Then
                                            strInsert = strInsert & If(strInsert.EndsWith("VALUES("), "", ",") & "1"
                                        Else
                                            If strInsert.EndsWith("VALUES(") Then
                                                strInsert = strInsert & "@v" & yy
                                            Else
                                                strInsert = strInsert & ",@v" & yy
                                            End If
                                        End If
                                    End If
                                Next
                                strInsert = strInsert & ")"
                            Case "'U'"
                                strInsert = "UPDATE `" & strsTable & "` SET "
                                For yy As Integer = 0 To arrValue.Count - 1
                                    If (arrValue(yy).Trim.ToLower <> "status_transaksi") And (arrValue(yy).Trim.ToLower <> "tgl_transaksi") And (arrValue(yy).Trim.ToLower <> "transfer_date") Then
                                        If arrValue(yy).Trim.ToLower = "transfer" Then
                                            strInsert = strInsert & If(strInsert.EndsWith(" SET "), "`", ",`") & arrValue(yy).Trim & "`=1"
                                        Else
                                            If strInsert.EndsWith(" SET ") Then
                                                strInsert = strInsert & "`" & arrValue(yy).Trim & "`=@v" & yy
                                            Else
                                                strInsert = strInsert & ",`" & arrValue(yy).Trim & "`=@v" & yy
                                            End If
                                        End If
                                    End If
                                Next
                                strInsert = strInsert & " WHERE "
                                For yy As Integer = 0 To arrfield.Count - 1
                                    If yy = 0 Then
                                        strInsert = strInsert & "`" & arrfield(yy).Trim & "`="
                                    Else
                                        strInsert = strInsert & " AND `" & arrfield(yy).Trim & "`="
                                    End If
                                    For dd As Integer = 0 To arrValue.Count - 1
                                        If arrValue(dd).Trim.ToLower = arrfield(yy).Trim.ToLower Then
                                            strInsert = strInsert & "@v" & dd
                                            Exit For
                                        End If
                                    Next
                                Next
                            Case "'D'"
                                strInsert = "DELETE FROM `" & strsTable & "` WHERE "
                                For yy As Integer = 0 To arrfield.Count - 1
                                    If yy = 0 Then
                                        strInsert = strInsert & "`" & arrfield(yy).Trim & "`="
                                    Else
                                        strInsert = strInsert & " AND `" & arrfield(yy).Trim & "`="
                                    End If
                                    For dd As Integer = 0 To arrValue.Count - 1
                                        If arrValue(dd).Trim.ToLower = arrfield(yy).Trim.ToLower Then
                                            strInsert = strInsert & "@v" & dd
                                            Exit For
                                        End If
                                    Next
                                Next
                        End Select
                        If strInsert.Trim <> "" Then
                            Try
                                cm = New MySqlCommand(strInsert, cn)
                                For pp As Integer = 0 To arrStatus.Count - 1
                                    cm.Parameters.AddWithValue("@v" & pp, If(arrStatus(pp).Trim.ToLower = "null", DBNull.Value, CObj(arrStatus(pp).Trim.Trim("'"c))))
                                Next
                                cm.ExecuteNonQuery()
                            Catch ex As Exception
                                intGagal += 1
                            End Try
                        End If
                    End If
                Else
                    strsTable = "" : IsiField = "" : strValue = "" : strTStatus = ""
                End If
            Next
            sr.Dispose()
            If intGagal > 0 Then
                MessageBox.Show("Update gagal sebagian (" & intGagal & " perintah) " & strflname)
            Else
                MessageBox.Show("Update Berhasil " & strflname)
            End If

        Catch ex As Exception
            MessageBox.Show("Error Code : " & ex.Message)
        End Try
        cn.Close()
        If sr IsNot Nothing Then sr.Dispose()
        If File.Exists(strflname) Then
            File.Delete(strflname)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Sub Encrypfile(ByVal strffrom As String, ByVal strfto As String)
        Dim bytKey() As Byte
        Dim bytIV() As Byte
        bytKey = CreateKey("ENCRYPTION_PASSWORD_PLACEHOLDER")
        bytIV = CreateIV("ENCRYPTION_PASSWORD_PLACEHOLDER")
        'saatnya enkripsi file
        EncryptOrDecryptFile(strffrom, strfto, bytKey, bytIV, CryptoAction.ActionEncrypt)
    End Sub

    Private Function CreateKey(ByVal strPassword As String) As Byte()
        Dim bytResult(31) As Byte
        Dim bytBuffer() As Byte
        Dim shaManaged As New Security.Cryptography.SHA512Managed
        Dim intLoop As Integer
        bytBuffer = New Byte(strPassword.Length - 1) {}
        For intLoop = 0 To strPassword.ToCharArray.GetUpperBound(0)
            bytBuffer(intLoop) = CByte(Asc(strPassword.ToCharArray()(intLoop)))
        Next intLoop
        bytBuffer = shaManaged.ComputeHash(bytBuffer)

        For intLoop = 0 To 31
            bytResult(intLoop) = bytBuffer(intLoop)
        Next intLoop
        Return bytResult
    End Function

    Private Function CreateIV(ByVal strPassword As String) As Byte()
        Dim bytResult(15) As Byte
        Dim bytBuffer() As Byte
        Dim shaManaged As New Security.Cryptography.SHA512Managed
        Dim intLoop As Integer
        bytBuffer = New Byte(strPassword.Length - 1) {}
        For intLoop = 0 To strPassword.ToCharArray.GetUpperBound(0)
            bytBuffer(intLoop) = CByte(Asc(strPassword.ToCharArray()(intLoop)))
        Next intLoop
        bytBuffer = shaManaged.ComputeHash(bytBuffer)
        For intLoop = 32 To 47
            bytResult(intLoop - 32) = bytBuffer(intLoop)
        Next intLoop
        Return bytResult
    End Function

    'All encrypt and decrypt operations will be handled in here
    Private Sub EncryptOrDecryptFile(ByVal strInputFile As String, _
            ByVal strOutputFile As String, _
            ByVal bytKey() As Byte, _
            ByVal bytIV() As Byte, _
            ByVal Direction As CryptoAction)
        Dim myRijndael As Security.Cryptography.RijndaelManaged
        Dim bytBuffer(4096) As Byte
        Dim intRead As Integer
        Dim objCryptoStream As Security.Cryptography.CryptoStream
        Dim lngBytesProcessed As Long = 0
        Dim lngFileLength As Long
        ' Create instances of the streams and other crypto classes we'll be using
        Try
            fsInput = New FileStream(strInputFile, _
                FileMode.Open, _
                FileAccess.Read)
            fsOutput = New FileStream(strOutputFile, _
                FileMode.OpenOrCreate, _
                FileAccess.Write)
            fsOutput.SetLength(0)
            lngFileLength = fsInput.Length
            myRijndael = New Security.Cryptography.RijndaelManaged
            objCryptoStream = New Security.Cryptography.CryptoStream(fsOutput, _
            myRijndael.CreateEncryptor(bytKey, bytIV), _
            Security.Cryptography.CryptoStreamMode.Write)

            ' Using the RijndaelManaged class we will choose which action is required
            ' during the algorithm call, while the CryptoStream class will supply 
            ' the means to both transform the file and save the file to disk.
            Select Case Direction
                Case CryptoAction.ActionEncrypt
                    objCryptoStream = New Security.Cryptography.CryptoStream(fsOutput, _
                                                    myRijndael.CreateEncryptor(bytKey, bytIV), _
                                                    Security.Cryptography.CryptoStreamMode.Write)

                Case CryptoAction.ActionDecrypt
                    objCryptoStream = New Security.Cryptography.CryptoStream(fsOutput, _
                                                                myRijndael.CreateDecryptor(bytKey, bytIV), _
                                                                Security.Cryptography.CryptoStreamMode.Write)
            End Select

            Do While lngBytesProcessed < lngFileLength
                intRead = fsInput.Read(bytBuffer, 0, 4096)
                objCryptoStream.Write(bytBuffer, 0, intRead)
                lngBytesProcessed = lngBytesProcessed + CLng(intRead)
            Loop
            objCryptoStream.Close()
            fsInput.Close()
            fsOutput.Close()
            Dim strStatus As String
            If Direction = CryptoAction.ActionEncrypt Then
                Dim inFile As System.IO.FileInfo = New System.IO.FileInfo(strInputFile)
                inFile.Delete()
            End If
            strStatus = vbNewLine
        Catch ex As Exception When Err.Number = 53
            MsgBox("Folder atau file tidak ketemu", MsgBoxStyle.Exclamation, "Salah Folder atau Nama File")
        Catch ex As Exception
            If fsInput IsNot Nothing Then fsInput.Close()
            If fsOutput IsNot Nothing Then fsOutput.Close()
            If Direction = CryptoAction.ActionDecrypt Then
                MsgBox("Password tidak cocokpassword.", MsgBoxStyle.Exclamation, "Salah Password")
            Else
                Try
                    Dim inFile As System.IO.FileInfo = New System.IO.FileInfo(strOutputFile)
                    inFile.Delete()
                Catch
                End Try
                MsgBox("File gagal di Encryp", MsgBoxStyle.Exclamation, "File Terkunci")
            End If
        End Try
    End Sub

    Private Sub RBtnU1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnU1.CheckedChanged
        Label6.Text = "File"
        Label7.Text = "File dengan extention .zip"
        Btnbrowse1.Visible = True
        BtnUpdate.Text = "Update"
    End Sub


    Private Sub RBtnU2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnU2.CheckedChanged
        Label6.Text = "Database Name"
        Label7.Text = "Isi dengan nama database (default=EMCorpyyyymm)"
        Btnbrowse1.Visible = False
        BtnUpdate.Text = "Backup"
    End Sub

    Sub P_CBackup()
        Dim clsD As New NorneMex
        Dim bln As Integer, thn As Integer


        Dim cn As New MySqlConnection
        cn = clsD.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            cn.Open()
            'cari periode terbuka
            Dim strcari As String
            strcari = "select `year`,`month`,`date_from`,`date_to`,`status` from `master_periode` "
            strcari += "where `status`='O' and `branch`=@branch order by `year`,`month`"
            Dim cm As MySqlCommand
            Dim dr As MySqlDataReader
            cm = New MySqlCommand(strcari, cn)
            cm.Parameters.AddWithValue("@branch", strgbra)
            dr = cm.ExecuteReader
            While dr.Read
                thn = If(IsDBNull(dr("year")), 0, dr.GetInt32("year"))
                bln = If(IsDBNull(dr("month")), 0, dr.GetInt32("month"))
            End While
            dr.Close()
        Catch ex As Exception

        End Try
        cn.Close()
        If thn = 0 Then
            thn = Now.Year
        End If
        If bln = 0 Then
            bln = Now.Month
        End If

        Pindah(thn, bln)
    End Sub
End Class
