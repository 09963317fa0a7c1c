Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Text
Imports NorneMex.NorneMexMod

Public Class NorneMex
    ''' <summary>
    ''' Reads or writes one column of the first row of the table in the per-user config XML whose
    ''' name matches frm_name, ignoring case. With Lsta True it stores frm_pro_val and saves the
    ''' whole DataSet back to the file, then returns "". With Lsta False it returns the stored
    ''' value, or frm_pro_val unchanged when the value can't be read, so the argument acts as the
    ''' default.
    ''' </summary>
    Public Function F_setting01(ByVal frm_name As String, ByVal frm_property As String, ByVal frm_pro_val As String, ByVal Lsta As Boolean) As String
        Dim App_data_path As String = Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) + "\NorneMex"
        If Not Directory.Exists(App_data_path) Then
            Dim dir As DirectoryInfo = Directory.CreateDirectory(App_data_path)
        End If
        Dim configFile As String = App_data_path + "\myconfig.xml"
        Dim config_srcFile As String = Environment.CurrentDirectory.ToString() + "\Myconfig.xml"

        ' On first use, the user copy is seeded from Myconfig.xml in the current working
        ' directory. An existing user copy is never overwritten, so saved settings persist between
        ' runs.
        If Not File.Exists(configFile) Then
            File.Copy(config_srcFile, configFile, True)
        End If


        Dim dsxml As New DataSet
        ' i is kept in step with the loop so that dsxml.Tables(i) is the same table as dtx.
        Dim i As Int16 = -1
        dsxml.ReadXml(configFile)
        For Each dtx As DataTable In dsxml.Tables
            i = i + 1
            If LCase(dtx.TableName) = LCase(frm_name) Then
                ' Select with no filter returns every row, but only dr1(0) is used, so each table
                ' holds one row of settings. The property name is lowercased before the column
                ' lookup.
                Dim dr1() As DataRow = dsxml.Tables(i).Select
                If Lsta Then

                    Try
                        ' If the table has no rows, dr1(0) throws; the message box is shown and
                        ' nothing is written.
                        dr1(0)(LCase(frm_property)) = frm_pro_val
                        dsxml.WriteXml(configFile)
                    Catch ex As Exception
                        MessageBox.Show("Error Code " & ex.Message)
                    End Try
                Else
                    Try
                        ' Any failure here is swallowed, including a missing row or an unknown
                        ' column, so the caller's value comes back as the default.
                        frm_pro_val = dr1(0)(LCase(frm_property))
                    Catch ex As Exception

                    End Try
                    F_setting01 = frm_pro_val
                    Exit Function
                End If
            End If
        Next
        ' Reached when no table matches and after every write.
        Return ""
    End Function
    ''' <summary>
    ''' Builds a MySqlConnection from the four values but does not open it; the caller must Open and
    ''' Close it. The return type is undeclared, so it comes back as Object.
    ''' </summary>
    Public Function F_con(ByVal strnmsvr As String, ByVal strusrid As String, ByVal strpass As String, ByVal strdb As String)
        Dim StrcnMySQL As New MySqlConnection
        StrcnMySQL.ConnectionString = "Persist Security Info=False;server=" & strnmsvr & ";user id=" & strusrid & ";pwd=" & strpass & ";database=" & strdb
        Return StrcnMySQL
    End Function
    ''' <summary>
    ''' Reversible character shift: strjenis "e" encodes and any other value decodes. Only the text
    ''' before the first '#' is transformed. Digits move 5 places modulo 10, so 7 encodes to 2 and
    ''' decodes back to 7; other characters move 5 places in strHur.
    ''' </summary>
    Public Function FSimPass(ByVal strteks As String, ByVal strjenis As String)
        Dim strHur As String
        Dim akhstr As String = ""
        Dim Stmp As String
        Dim intindex As Integer
        Dim intindexi As Short
        Dim intx As Integer
        Dim intxis As Short
        ' 36 symbols whose 1-based positions drive the shift. For example, 'A' (1) encodes to 'F'
        ' (6) and space (36) wraps to 'E' (5).
        strHur = "ABCDEFGHIJKLMNOPQRSTUVWXYZ!@_$%^&*- "
        Dim cols() As String
        cols = strteks.Split("#")
        Try
            For intindex = 1 To cols(0).Length
                If strjenis = "e" Then
                    Stmp = Mid(strteks, intindex, 1)
                    If IsNumeric(Stmp) Then
                        ' Stmp is a string, so "7" + 5 is added numerically to give 12, and the
                        ' check below turns it into 2.
                        Stmp = Stmp + 5
                        If Stmp > 9 Then
                            Stmp = Stmp - 10
                        End If
                    Else
                        ' Stays 0 when the character is not in strHur, for example a lowercase
                        ' letter. Mid then throws, the catch shows its message, and the partial
                        ' result is returned.
                        intindexi = 0
                        For intx = 1 To strHur.Length
                            If Mid(strHur, intx, 1) = Stmp Then
                                intindexi = intx + 5
                                Exit For
                            End If
                        Next
                        ' Positions 37 to 41 wrap back to 1 to 5.
                        If intindexi > 36 Then
                            intindexi = intindexi - 36
                        End If

                        Stmp = Mid(strHur, intindexi, 1)
                    End If
                    akhstr = akhstr + Stmp
                Else
                    Stmp = Mid(strteks, intindex, 1)
                    If IsNumeric(Stmp) Then
                        ' Undoes the +5: 2 becomes 2-5+10 = 7, and 8 becomes 3.
                        If Stmp < 5 Then
                            Stmp = Stmp - 5 + 10
                        Else
                            Stmp = Stmp - 5
                        End If

                    Else
                        ' Defaults to 1, so a character missing from strHur decodes as 'A'.
                        intxis = 1
                        For intx = 1 To strHur.Length
                            If Mid(strHur, intx, 1) = Stmp Then
                                ' Positions 1 to 5 wrap to 32 to 36; for example, 'E' (5) becomes
                                ' 36, which is space.
                                If (intx - 5) <= 0 Then
                                    intxis = intx - 5 + 36
                                Else
                                    intxis = intx - 5
                                End If
                                Exit For
                            End If
                        Next
                        Stmp = Mid(strHur, intxis, 1)
                    End If


                    akhstr = akhstr + Stmp
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Nama Komputer anda harus diganti, karna tidak dikenal")
        End Try
        ' With exactly one '#', the suffix is reattached unchanged. With more than one, everything
        ' after the second '#' is dropped.
        If cols.Length = 2 Then
            Return akhstr + "#" + cols(1)
        Else
            Return akhstr
        End If


    End Function
    ''' <summary>
    ''' Same shift as FSimPass, but over a single mixed table with no separate digit rule. For
    ''' example, 'A' (position 1) encodes to position 6, 'W', and decodes back to 'A'.
    ''' </summary>
    Public Function FSimPass1(ByVal strteks As String, ByVal strjenis As String)
        Dim strHur As String
        Dim akhstr As String = ""
        Dim Stmp As String
        Dim intindex As Integer
        Dim intindexi As Short
        Dim intx As Integer
        Dim intxis As Short
        strHur = "A1QMBWJ0ZC6DE2OFTGHS4IUKL9N8PX3RVY75 "
        Dim cols() As String
        cols = strteks.Split("#")
        Try
            For intindex = 1 To cols(0).Length
                If strjenis = "e" Then
                    Stmp = Mid(strteks, intindex, 1)
                    intindexi = 0
                    For intx = 1 To strHur.Length
                        If Mid(strHur, intx, 1) = Stmp Then
                            intindexi = intx + 5
                            Exit For
                        End If
                    Next
                    ' Wraps by 36 as in FSimPass.
                    If intindexi > 36 Then
                        intindexi = intindexi - 36
                    End If

                    Stmp = Mid(strHur, intindexi, 1)

                    akhstr = akhstr + Stmp
                Else
                    Stmp = Mid(strteks, intindex, 1)
                    intxis = 1
                    For intx = 1 To strHur.Length
                        If Mid(strHur, intx, 1) = Stmp Then
                            If (intx - 5) <= 0 Then
                                intxis = intx - 5 + 36
                            Else
                                intxis = intx - 5
                            End If

                            Exit For
                        End If
                    Next
                    Stmp = Mid(strHur, intxis, 1)

                    akhstr = akhstr + Stmp

                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Nama Komputer anda harus diganti, karna tidak dikenal")
        End Try
        If cols.Length = 2 Then
            Return akhstr + "#" + cols(1)
        Else
            Return akhstr
        End If


    End Function

    ''' <summary>
    ''' EncryptText and DecryptText must use the same key string, or decryption fails and returns an
    ''' empty string.
    ''' </summary>
    Public Function EncryptText(ByVal strText As String) As String
        Return Encrypt(strText, "KEY_HERE")
    End Function

    Public Function DecryptText(ByVal strText As String) As String
        Return Decrypt(strText, "KEY_HERE")
    End Function
    Private Shared Function Encrypt(ByVal strText As String, ByVal strEncrKey As String) As String
        Dim byKey() As Byte = {}
        ' The IV must equal the one in Decrypt for a round trip to succeed.
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

        Try
            ' DES needs an 8-byte key; only the first 8 characters are used. A key that yields
            ' another byte count makes CreateEncryptor throw, and the exception message is
            ' returned instead of ciphertext.
            byKey = System.Text.Encoding.UTF8.GetBytes(Microsoft.VisualBasic.Left(strEncrKey, 8))

            Dim des As New DESCryptoServiceProvider()
            Dim inputByteArray() As Byte = Encoding.UTF8.GetBytes(strText)

            Dim ms As New System.IO.MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(byKey, IV), CryptoStreamMode.Write)

            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' Writes the padded final block; without this call, ms would lack the last block.
            cs.FlushFinalBlock()

            ' Base64 keeps the ciphertext storable as text, and Decrypt reverses it with
            ' FromBase64String.
            Return Convert.ToBase64String(ms.ToArray())

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Shared Function Decrypt(ByVal strText As String, ByVal sDecrKey As String) As String
        Dim byKey() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        ' This initial array is replaced by the result of FromBase64String.
        Dim inputByteArray(strText.Length) As Byte

        Try
            byKey = System.Text.Encoding.UTF8.GetBytes(Microsoft.VisualBasic.Left(sDecrKey, 8))

            Dim des As New DESCryptoServiceProvider()
            ' Invalid Base64 or a wrong key or padding throws, and the method returns
            ' String.Empty.
            inputByteArray = Convert.FromBase64String(strText)

            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), CryptoStreamMode.Write)

            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()

            Dim encoding1 As System.Text.Encoding = System.Text.Encoding.UTF8

            Return encoding1.GetString(ms.ToArray())


        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

End Class
''' <summary>
''' Reports how long the user has been idle, using the Win32 GetLastInputInfo call.
''' </summary>
Public Class clsIdle
    Public Structure LASTINPUTINFO
        Public cbSize As Integer
        Public dwTime As Integer
    End Structure

    Public Declare Function GetLastInputInfo Lib "User32.dll" (ByRef lii As LASTINPUTINFO) As Boolean

    Public ReadOnly Property IdleTimeInTicks() As Integer
        Get
            Dim lii As New LASTINPUTINFO

            ' cbSize must be set to the structure's size before the call, or the API fails.
            lii.cbSize = Runtime.InteropServices.Marshal.SizeOf(lii)

            If GetLastInputInfo(lii) Then
                ' Both values are milliseconds since system start. For example, TickCount 500000
                ' minus dwTime 440000 gives 60000, one minute idle. If the call fails, the getter
                ' ends without Return and yields 0.
                Return Environment.TickCount - lii.dwTime
            End If

        End Get
    End Property
End Class
Public Class NorneMexUser
    ''' <summary>
    ''' Clears the permission flags so each lookup starts from no rights.
    ''' </summary>
    Public Sub SetRightsVar()
        intCreate = 0
        intEdit = 0
        intDelete = 0
        intPrint = 0
        intPreview = 0
        intappv = 0
        intspecial = 0
    End Sub
    ''' <summary>
    ''' Loads the rights for one user group on one screen (strmodule is matched against screen_key).
    ''' Each flag becomes 1 if any matching row grants it. Special or full access then grants every
    ''' right.
    ''' </summary>
    Public Sub F_frmrights(ByVal strgroup As String, ByVal strmodule As String)
        Dim strSQL As String
        Dim NorneMex As New NorneMex
        Dim MyCon As New MySqlConnection
        Dim MyCmd As MySqlCommand
        Dim MyRead As MySqlDataReader

        ' The reset runs first, so rights from a previously checked screen never carry over. If
        ' the query fails, the flags stay 0 unless special or full access applies.
        SetRightsVar()


        MyCon = NorneMex.F_con(Strsvr, strusr, strpass, StrdbMain)

        Try
            ' The column names are backquoted because create, delete and group are SQL keywords.
            ' The group and screen key are bound as parameters.
            strSQL = "SELECT a.`create`,a.`edit`,a.`delete`,a.`print`,a.`preview`,a.`special`,a.`Approved` FROM `master_group_access` a, `master_module` b" & _
                " WHERE a.`module`=b.`code` and a.`group`=@group and b.`screen_key`=@screen_key"
            MyCmd = New MySqlCommand(strSQL, MyCon)
            MyCmd.Parameters.AddWithValue("@group", strgroup)
            MyCmd.Parameters.AddWithValue("@screen_key", strmodule)
            MyCon.Open()
            MyRead = MyCmd.ExecuteReader()
            With MyRead
                Do While .Read()
                    If !create = 1 Then
                        intCreate = 1
                    End If

                    If !edit = 1 Then
                        intEdit = 1
                    End If

                    If !delete = 1 Then
                        intDelete = 1
                    End If

                    If !print = 1 Then
                        intPrint = 1
                    End If

                    If !preview = 1 Then
                        intPreview = 1
                    End If

                    If !special = 1 Then
                        intspecial = 1
                    End If

                    If !approved = 1 Then
                        intappv = 1
                    End If

                Loop

                ' The reader is closed inside the Try; the connection is closed after the Catch,
                ' so it is closed on both success and error.
                .Close()
            End With
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        MyCon.Close()

        ' intfullaccess is not reset by SetRightsVar, so its value comes from elsewhere. Either
        ' flag sets all seven rights to 1.
        If intspecial = 1 Or intfullaccess = 1 Then

            intCreate = 1

            intEdit = 1

            intDelete = 1

            intPrint = 1

            intPreview = 1

            intappv = 1

            intspecial = 1

        End If

    End Sub

End Class
