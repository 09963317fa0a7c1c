Imports System.IO.Path
Imports System.IO
Imports System.Security.Cryptography
Imports System.Math
Partial Public Class FrmClosing
    Inherits System.Windows.Forms.Form

    Private Enum CryptoAction
        'Define the constants we'll use to Let our Encrypt
        'sub know what to do.
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum
    ''' <summary>
    ''' The fixed password always gives the same key and IV, so decrypting needs the same
    ''' derivation.
    ''' </summary>
    Public Sub Encrypfile(ByVal strffrom As String, ByVal strfto As String)
        Dim bytKey As Byte()
        Dim bytIV As Byte()
        Dim strPassword As String = "<encryption-password>"

        'Create a  password-based encryption key through the password
        'created before and store it in a byte array.
        ' In this implementation we are using 256 bits key value.
        ' so we will convert the helped key-Text into a 256 bits (32 bytes) key
        bytKey = CreateKey(strPassword)

        ' Same goes about the IV Text.
        ' the IV must be 128 bits so we have to convert from 256 bits (32 bytes) to 128 bits ( 16 bytes)
        bytIV = CreateIV(strPassword)

        'Now, call a sub to do the encryption of the file.
        EncryptOrDecryptFile(strffrom, strfto, bytKey, bytIV, CryptoAction.ActionEncrypt)


    End Sub
    Private Function CreateKey(ByVal strPassword As String) As Byte()
        'Purpose: Generate a key from a strPassword.

        Dim bytTemp() As Byte
        Dim bytHash() As Byte
        Dim i As Integer

        'Convert the strPassword to a byte array.
        Dim chrData() As Char = strPassword.ToCharArray
        ReDim bytTemp(chrData.GetUpperBound(0))

        For i = 0 To chrData.GetUpperBound(0)
            ' Each character becomes one byte, so the hash input has the same length as the
            ' password.
            bytTemp(i) = CByte(Asc(chrData(i)))
        Next

        'Hash the key 
        Dim objSHA512 As New System.Security.Cryptography.SHA512Managed()
        ' SHA-512 always yields 64 bytes; the key uses bytes 0 to 31, the IV uses 32 to 47, and 48
        ' to 63 go unused.
        bytHash = objSHA512.ComputeHash(bytTemp)

        'this key works with Rijndael 256-bit
        'bytKey For 256 bit is 32 Bytes long
        Dim bytTDESKey(31) As Byte

        'fill the key with the bytes of the hash:
        For i = 0 To 31
            bytTDESKey(i) = bytHash(i)
        Next

        'return the 32-byte key.
        Return bytTDESKey
    End Function

    Private Function CreateIV(ByVal strPassword As String) As Byte()
        'Purpose: Generate an IV from a strPassword.

        Dim bytTemp() As Byte
        Dim bytHash() As Byte
        Dim i As Integer

        'Convert the strPassword to a byte array.
        Dim chrData() As Char = strPassword.ToCharArray

        ReDim bytTemp(chrData.GetUpperBound(0))

        For i = 0 To chrData.GetUpperBound(0)
            bytTemp(i) = CByte(Asc(chrData(i)))
        Next

        'Hash the key to 512 bits
        Dim objSHA512 As New System.Security.Cryptography.SHA512Managed()
        bytHash = objSHA512.ComputeHash(bytTemp)

        'this IV works with Rijndael 256-bit, 
        'it needs a 16 bytes length
        Dim bytIV(15) As Byte

        'fill the IV with bytes 32 to 47 of the hash:
        For i = 32 To 47
            ' Hash bytes 32 to 47 become IV bytes 0 to 15, so the IV never shares bytes with the
            ' key taken from hash bytes 0 to 31.
            bytIV(i - 32) = bytHash(i)
        Next

        'return the 16-byte IV.
        Return bytIV
    End Function
    ''' <summary>
    ''' Errors are shown as message boxes and never passed back to the caller.
    ''' </summary>
    Private Sub EncryptOrDecryptFile(ByVal strInputFile As String, ByVal strOutputFile As String, ByVal bytKey As Byte(), ByVal bytIV As Byte(), ByVal Direction As CryptoAction)

        Try
            'Setup file streams to handle input and output.
            fsInput = New System.IO.FileStream(strInputFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            fsOutput = New System.IO.FileStream(strOutputFile, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
            ' OpenOrCreate keeps an existing file's contents, so truncating here stops old
            ' trailing bytes from following the new ciphertext.
            fsOutput.SetLength(0) 'make sure fsOutput is empty

            'Declare variables for encrypt/decrypt process.
            Dim bytBuffer(4096) As Byte   'holds a block of bytes for processing
            Dim lngBytesProcessed As Long = 0 'running count of bytes processed
            ' The length is read once, and the loop stops when that many bytes have been passed to
            ' the CryptoStream.
            Dim lngFileLength As Long = fsInput.Length  'the input file's length
            Dim intBytesInCurrentBlock As Integer  'current bytes being processed

            Dim csCryptStream As CryptoStream

            'Choose the encryption algorithm which is RijndaelManaged
            Dim objRijndaelManaged As New RijndaelManaged

            'Here is the main algorithm
            csCryptStream = New CryptoStream(fsOutput, objRijndaelManaged.CreateEncryptor(bytKey, bytIV), CryptoStreamMode.Write)

            Select Case Direction
                Case CryptoAction.ActionEncrypt
                    csCryptStream = New CryptoStream(fsOutput, _
                    objRijndaelManaged.CreateEncryptor(bytKey, bytIV), _
                    CryptoStreamMode.Write)

                Case CryptoAction.ActionDecrypt
                    csCryptStream = New CryptoStream(fsOutput, _
                    objRijndaelManaged.CreateDecryptor(bytKey, bytIV), _
                    CryptoStreamMode.Write)
            End Select

            'Read from the input file, Then put the data Into The output file.
            Do Until lngBytesProcessed >= lngFileLength
                intBytesInCurrentBlock = fsInput.Read(bytBuffer, 0, 4096)
                csCryptStream.Write(bytBuffer, 0, intBytesInCurrentBlock)
                lngBytesProcessed = lngBytesProcessed + intBytesInCurrentBlock
            Loop

            'flush the remaining bytes not yet written into the 
            ' output file and close the encrypting object.

            '*** failing to call FlushFinalBlock at end of encrypting
            '*** will result in decrypted file missing last block!
            '*** and will generate an error!
            csCryptStream.Close()

            'Close the streams.
            fsInput.Close()
            ' This runs after the CryptoStream close, so the padded final block is already written
            ' to the output file.
            fsOutput.Close()

            Dim strSave As String

            ' The input file is deleted only after both streams are closed, since deleting it
            ' while fsInput still holds it open would fail.
            If Direction = CryptoAction.ActionEncrypt Then
                Dim del As New FileInfo(strInputFile)

                del.Delete()
            End If
            strSave = vbCrLf

        Catch exc As Exception When Err.Number = 53
            MsgBox("Folder atau file tidak ketemu", MsgBoxStyle.Exclamation, "Salah Folder atau Nama File")
        Catch exc As Exception
            ' Both streams are closed here so the input file is no longer held open when it is
            ' deleted below.
            If fsInput IsNot Nothing Then fsInput.Close()
            If fsOutput IsNot Nothing Then fsOutput.Close()
            ' Any failure while decrypting is reported as a wrong password.
            If Direction = CryptoAction.ActionDecrypt Then
                MsgBox("Password tidak cocokpassword.", MsgBoxStyle.Exclamation, "Salah Password")
            Else
                Dim del As New FileInfo(strInputFile)
                del.Delete()
                MsgBox("File gagal di Encryp", MsgBoxStyle.Exclamation, "File Terkunci")
            End If
        End Try

    End Sub
    Private Sub Btnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnbrowse.Click
        If FBrwD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TBoxLokasi.Text = FBrwD.SelectedPath
        End If

    End Sub
End Class
