Imports System.IO

''' <summary>
''' The transfer to head office and the closing's backup: the dump of the tables in tabel.txt and
''' tabel2.txt packed by 7za.exe, and sent to an ftp server when "Otomatis" is chosen.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class BackupTests

    ''' <summary>A new empty folder for the screen's backup location.</summary>
    Private Shared Function NewFolder(ByVal strname As String) As String
        Dim strdir As String = Path.Combine(Path.GetTempPath(), "nornemex-" & strname)
        If Directory.Exists(strdir) Then Directory.Delete(strdir, True)
        Directory.CreateDirectory(strdir)
        Return strdir
    End Function

    ''' <summary>The text file inside the zip, read back with Debian's 7za.</summary>
    Private Shared Function Dump(ByVal strzip As String, ByVal strpass As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("7za", "e -so -p" & strpass & " """ & strzip & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim strdump As String = p.StandardOutput.ReadToEnd
        p.WaitForExit()
        Return strdump
    End Function

    ''' <summary>Each table the file lists has its DELETE in the dump.</summary>
    Private Shared Sub AssertHoldsTables(ByVal strdump As String, ByVal strtabel As String)
        For Each strline As String In File.ReadAllLines(strtabel).Where(Function(l) l.StartsWith("#"))
            StringAssert.Contains("DELETE FROM `" & strline.Substring(1).Trim & "`", strdump)
        Next
    End Sub

    <Test>
    Public Sub TransferPosWritesTheZipOfTheMainTables()
        Dim strdir As String = NewFolder("ho-pos")
        Dim frm As FrmBackupkeHO = OpenScreen(Of FrmBackupkeHO)("Transfer")
        frm.TBoxLokasi.Text = strdir
        Dim texts As List(Of String) = Messages(Sub() frm.BtnOk.PerformClick())
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("Backup Berhasil"))
        Dim strdump As String = Dump(Directory.GetFiles(strdir, "*.zip").Single, "YOUR_ARCHIVE_PASSWORD")
        AssertHoldsTables(strdump, "tabel.txt")
        StringAssert.Contains("INSERT INTO `master_branch`", strdump)
        frm.Close()
    End Sub

    <Test>
    Public Sub OtomatisSendsThePersonnelZipToTheFtpServer()
        Dim strdir As String = NewFolder("ho-personal")
        Dim strftp As String = NewFolder("ho-ftp")
        Dim NorneMex1 As New NorneMex.NorneMex
        Dim settings As New Dictionary(Of String, String) From {{"server", NorneMex1.EncryptText("127.0.0.1")}, {"user", NorneMex1.EncryptText("kantorho")}, {"pass", NorneMex1.EncryptText("rahasia")}, {"port", "2121"}}
        Dim before As Dictionary(Of String, String) = settings.Keys.ToDictionary(Function(k) k, Function(k) NorneMex1.F_setting01("ftp", k, "", False))
        Dim server As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p 2121 -w -u kantorho -P rahasia -d " & strftp) With {.UseShellExecute = False})
        Try
            For Each kv In settings
                NorneMex1.F_setting01("ftp", kv.Key, kv.Value, True)
            Next
            For i As Integer = 1 To 50
                Try
                    Using New Net.Sockets.TcpClient("127.0.0.1", 2121)
                    End Using
                    Exit For
                Catch ex As Net.Sockets.SocketException
                    Threading.Thread.Sleep(200)
                End Try
            Next
            Dim frm As FrmBackupkeHO = OpenScreen(Of FrmBackupkeHO)("Transfer")
            frm.TBoxLokasi.Text = strdir
            frm.RBtnD2.Checked = True
            Assert.IsTrue(frm.RBtn2.Visible)
            frm.RBtn2.Checked = True
            Dim texts As List(Of String) = Messages(Sub() frm.BtnOk.PerformClick())
            Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("sukses ditransfer ke HO"))
            Dim strzip As String = Directory.GetFiles(strdir, "*.zip").Single
            Dim strsent As String = Path.Combine(strftp, Path.GetFileName(strzip))
            FileAssert.AreEqual(strzip, strsent)
            AssertHoldsTables(Dump(strsent, "ARCHIVE_PASSWORD"), "tabel2.txt")

            ' With the server gone, the screen shows the error before its closing message.
            server.Kill()
            server.WaitForExit()
            texts = Messages(Sub() frm.BtnOk.PerformClick())
            Assert.That(texts, Has.Count.EqualTo(2).And.Some.Contains("Error code"))
            frm.Close()
        Finally
            If Not server.HasExited Then server.Kill()
            For Each kv In before
                NorneMex1.F_setting01("ftp", kv.Key, kv.Value, True)
            Next
        End Try
    End Sub

    <Test>
    Public Sub ClosingWritesItsBackupZip()
        Dim strdir As String = NewFolder("closing")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmClosing = CType(OpenScreens("Closing", texts).Single, FrmClosing)
        frm.TBoxLokasi.Text = strdir
        Dim ldone As Boolean
        texts = Messages(Sub() ldone = frm.PTransferData_all("BEFORE-2026-12"))
        Assert.IsTrue(ldone)
        Assert.IsEmpty(texts)
        Dim strzip As String = Directory.GetFiles(strdir, "*BEFORE-2026-12.zip").Single
        AssertHoldsTables(Dump(strzip, "ARCHIVE_PASSWORD"), "tabel.txt")
        frm.Close()
    End Sub

    ''' <summary>Backup's table backup of the personnel database holds its procedures (those the
    ''' server keeps under the database's name).</summary>
    <Test>
    Public Sub PersonnelTableBackupHoldsItsProcedures()
        Dim strdir As String = NewFolder("personalia")
        Dim frm As FrmBackupRestore = OpenScreen(Of FrmBackupRestore)("Backup")
        frm.TabCtrl.Tabs(2).Selected = True
        frm.TBoxLokasi2.Text = strdir
        frm.RBtnB1.Checked = True
        frm.RBtnUD2.Checked = True
        Dim texts As List(Of String) = Messages(Sub() frm.BtnBackup.PerformClick())
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("Backup Tabel Berhasil"))
        Dim strdump As String = File.ReadAllText(Path.Combine(strdir, StrdbPersonalia & "_table.sql"))
        Dim strprocs As String() = CStr(ExecIn(StrdbPersonalia, "SELECT GROUP_CONCAT(name) FROM mysql.proc WHERE db=DATABASE() AND type='PROCEDURE'")).Split(","c)
        For Each strsp As String In strprocs
            StringAssert.Contains("PROCEDURE `" & strsp & "`", strdump)
        Next
        frm.Close()
    End Sub

    ''' <summary>Koreksi runs a correction script in the database its lower-case use line names.</summary>
    <Test>
    Public Sub KoreksiRunsAScriptWithALowerCaseUseLine()
        Dim frm As FrmBackupkeHO = OpenScreen(Of FrmBackupkeHO)("Transfer")
        Dim strsql As String = Path.Combine(NewFolder("koreksi"), "koreksi.sql")
        Dim strname As String = CStr(Exec("SELECT `name` FROM `master_branch` WHERE `branch`='01'"))
        File.WriteAllText(strsql, "use " & StrdbMain & ";" & vbCrLf & "UPDATE `master_branch` SET `name`='Pusat Koreksi' WHERE `branch`='01';" & vbCrLf & "COMMIT;" & vbCrLf)
        Try
            frm.TabCtrl.Tabs(1).Selected = True
            frm.TBoxLokasi2.Text = strsql
            Dim texts As List(Of String) = Messages(Sub() frm.BtnKoreksi.PerformClick())
            Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("Koreksi Berhasil"))
            Assert.AreEqual("Pusat Koreksi", Exec("SELECT `name` FROM `master_branch` WHERE `branch`='01'"))
        Finally
            Exec("UPDATE `master_branch` SET `name`=@p0 WHERE `branch`='01'", strname)
            frm.Close()
        End Try
    End Sub

    ''' <summary>An update from head office, whose text starts with its #database line, runs
    ''' its first statements too.</summary>
    <Test>
    Public Sub UpdateFromHoRunsTheStatementsAfterItsDatabaseLine()
        MainWindow()
        Dim strdir As String = NewFolder("ho-update")
        Dim strtxt As String = Path.Combine(strdir, "update.txt")
        Dim strname As String = CStr(Exec("SELECT `name` FROM `master_branch` WHERE `branch`='01'"))
        File.WriteAllText(strtxt, "#" & StrdbMain.ToLower & vbCrLf & "UPDATE `master_branch` SET `name`='Pusat HO' WHERE `branch`='01'; " & vbCrLf & "COMMIT; " & vbCrLf)
        Process.Start(New ProcessStartInfo("7za", "a -pARCHIVE_PASSWORD """ & Path.Combine(strdir, "update.zip") & """ """ & strtxt & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}).WaitForExit()
        Dim NorneMex1 As New NorneMex.NorneMex
        Dim strall As String = NorneMex1.F_setting01("setting", "updateall", "", False)
        NorneMex1.F_setting01("setting", "updateall", "1", True)
        Dim frm As FrmBackupkeHO = Nothing
        Try
            frm = OpenScreen(Of FrmBackupkeHO)("Transfer")
            frm.TabCtrl.Tabs(2).Selected = True
            frm.TBoxLokasi1.Text = strdir & "\update.zip"
            Dim texts As List(Of String) = Messages(Sub() frm.BtnUpdate.PerformClick())
            Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("Update Berhasil"))
            Assert.AreEqual("Pusat HO", Exec("SELECT `name` FROM `master_branch` WHERE `branch`='01'"))
        Finally
            NorneMex1.F_setting01("setting", "updateall", strall, True)
            Exec("UPDATE `master_branch` SET `name`=@p0 WHERE `branch`='01'", strname)
            If frm IsNot Nothing Then frm.Close()
        End Try
    End Sub

    ''' <summary>A branch's update file stores a text with a backslash as the branch wrote it.</summary>
    <Test>
    Public Sub BranchUpdateKeepsABackslashInItsText()
        Dim frm As FrmBackupkeHO = OpenScreen(Of FrmBackupkeHO)("Transfer")
        Dim strtxt As String = Path.Combine(NewFolder("ho-branch"), "update.txt")
        File.WriteAllText(strtxt, "#1 backup_master_bank" & vbCrLf & "#2 branch,code" & vbCrLf & "#3 branch|code|name|status_transaksi" & vbCrLf & "#4 '01'|9956|'BCA\Sudirman'|'C'" & vbCrLf)
        Try
            Dim texts As List(Of String) = Messages(Sub() frm.PUpdate(strtxt))
            Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("Update Berhasil"))
            Assert.AreEqual("BCA\Sudirman", Exec("SELECT `name` FROM `master_bank` WHERE `code`=9956"))
        Finally
            Exec("DELETE FROM `master_bank` WHERE `code`=9956")
            frm.Close()
        End Try
    End Sub
End Class
