Imports MySql.Data.MySqlClient
Imports System.IO

Partial Public Class FrmBackupkeHO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads saved paths and update rules, loads both table lists from tabel.txt and tabel2.txt,
    ''' then loads FTP settings. The same line format applies to both table files.
    ''' </summary>
    Private Sub FrmBackupkeHO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vCol As DataColumn
        Dim vCol1 As DataColumn
        Dim vCol2 As DataColumn
        Dim vCol3 As DataColumn
        Dim StrTabel As String
        Dim StrLokasi As String

        StrLokasi = NorneMex1.F_setting01("backup", "hobackup", "", False)
        StrUpdAll = NorneMex1.F_setting01("setting", "updateall", "", False)
        StrUpdDtbs = NorneMex1.F_setting01("setting", "updatedefdtbs", "", False)
        StrUpdSvr = NorneMex1.F_setting01("setting", "updatedefsvr", "", False)
        ' A non-numeric updateall counts as "0", so the database and server checks before an
        ' update stay in force.
        If Not IsNumeric(StrUpdAll) Then
            StrUpdAll = "0"
        End If
        If StrUpdDtbs = "" Then
            StrUpdDtbs = "nornemex"
        End If
        If StrLokasi <> "" Then
            TBoxLokasi.Text = StrLokasi
        End If
        TTips.SetToolTip(TBoxLokasi, "Masukkan Lokasi tempat taruh hasil backup sementara atau tekan tombol BROWSE")

        vCol = New DataColumn
        vCol1 = New DataColumn
        vCol2 = New DataColumn
        vCol3 = New DataColumn
        vCol.Caption = "tabel"
        vCol1.Caption = "key"
        vCol2.Caption = "tabel"
        vCol3.Caption = "key"
        dttabel.Columns.Add(vCol)
        dttabel.Columns.Add(vCol1)
        dttabel1.Columns.Add(vCol2)
        dttabel1.Columns.Add(vCol3)

        StrTabel = Application.StartupPath + "\tabel.txt"

        If Not File.Exists(StrTabel) Then
            MessageBox.Show("File Konfigurasi Tabel tidak ketemu, Hubungin Bagian IT", "Transfer Dibatalkan")
            Me.Close()
        End If

        Try
            Dim streams = New StreamReader(StrTabel)
            Dim Stabel As String
            Dim StrKey As String
            Dim InputLine As String
            Dim dtrow As DataRow
            Dim adatkampret As Boolean

            StrKey = ""
            Stabel = ""
            While streams.Peek <> -1
                InputLine = ""
                InputLine = streams.ReadLine

                If InputLine.Trim = "" Then
                Else
                    ' A line starting with # names a table and adds it once, even if repeated. A
                    ' line starting with > sets the key of the table named most recently, and a
                    ' later > replaces an earlier one.
                    Select Case Strings.Left(InputLine, 1)
                        Case "#"
                            Stabel = ""
                            ' Drops the one-character marker, so "#stok" gives the table name
                            ' "stok".
                            Stabel = Microsoft.VisualBasic.Right(InputLine, InputLine.Length - 1)
                            adatkampret = False
                            For Each dtrow In dttabel.Rows
                                If dtrow(0) = Stabel Then
                                    adatkampret = True
                                    Exit For
                                End If
                            Next
                            If adatkampret = False Then
                                Dim abs = dttabel.NewRow
                                abs(0) = Stabel
                                abs(1) = ""
                                dttabel.Rows.Add(abs)
                            End If
                        Case ">"
                            StrKey = ""
                            StrKey = Microsoft.VisualBasic.Right(InputLine, InputLine.Length - 1)
                            For Each dtrow In dttabel.Rows
                                ' A > line before any # line matches nothing unless a bare # line
                                ' added an empty table name.
                                If dtrow(0) = Stabel Then
                                    dtrow(1) = StrKey
                                    Exit For
                                End If
                            Next
                    End Select
                End If
            End While
            streams.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code : " & ex.Message)
        End Try
        StrTabel = Application.StartupPath + "\tabel2.txt"

        If Not File.Exists(StrTabel) Then
            MessageBox.Show("File Konfigurasi Tabel tidak ketemu, Hubungin Bagian IT", "Transfer Dibatalkan")
            Me.Close()
        End If

        Try
            Dim streams = New StreamReader(StrTabel)
            Dim Stabel As String
            Dim StrKey As String
            Dim InputLine As String
            Dim dtrow As DataRow
            Dim adatkampret As Boolean

            StrKey = ""
            Stabel = ""
            While streams.Peek <> -1
                InputLine = ""
                InputLine = streams.ReadLine

                If InputLine.Trim = "" Then
                Else
                    Select Case Strings.Left(InputLine, 1)
                        Case "#"
                            Stabel = ""
                            Stabel = Microsoft.VisualBasic.Right(InputLine, InputLine.Length - 1)
                            adatkampret = False
                            For Each dtrow In dttabel1.Rows
                                If dtrow(0) = Stabel Then
                                    adatkampret = True
                                    Exit For
                                End If
                            Next
                            If adatkampret = False Then
                                Dim abs = dttabel1.NewRow
                                abs(0) = Stabel
                                abs(1) = ""
                                dttabel1.Rows.Add(abs)
                            End If
                        Case ">"
                            StrKey = ""
                            StrKey = Microsoft.VisualBasic.Right(InputLine, InputLine.Length - 1)
                            For Each dtrow In dttabel1.Rows
                                If dtrow(0) = Stabel Then
                                    dtrow(1) = StrKey
                                    Exit For
                                End If
                            Next
                    End Select
                End If
            End While
            streams.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code : " & ex.Message)
        End Try


        StrLokasi = NorneMex1.F_setting01("ftp", "server", "", False)

        StrFtpServerName = ""
        If StrLokasi <> "" Then
            StrFtpServerName = NorneMex1.DecryptText(StrLokasi)
        End If
        StrFtpServerUser = ""
        StrLokasi = ""
        StrLokasi = NorneMex1.F_setting01("ftp", "user", "", False)
        If StrLokasi <> "" Then
            StrFtpServerUser = NorneMex1.DecryptText(StrLokasi)
        End If
        StrFtpServerPassw = ""
        StrLokasi = ""
        StrLokasi = NorneMex1.F_setting01("ftp", "pass", "", False)
        If StrLokasi <> "" Then
            StrFtpServerPassw = NorneMex1.DecryptText(StrLokasi)
        End If
        IntFtpServerPort = 0
        StrLokasi = ""
        StrLokasi = NorneMex1.F_setting01("ftp", "port", "", False)
        If StrLokasi <> "" Then
            IntFtpServerPort = Int(StrLokasi)
        End If
        ' The FTP option stays hidden unless server, user and a nonzero port are all set. An empty
        ' password does not hide it.
        If StrFtpServerName = "" Or StrFtpServerUser = "" Or IntFtpServerPort = 0 Then
            RBtn2.Visible = False
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If TBoxLokasi.Text = "" Then
            ErrProv.SetError(TBoxLokasi, "Lokasi backup tidak boleh kosong")
            TBoxLokasi.Focus()
            Exit Sub
        End If
        If Not Directory.Exists(TBoxLokasi.Text) Then
            ErrProv.SetError(TBoxLokasi, "Lokasi backup tidak ketemu")
            TBoxLokasi.Focus()
            Exit Sub
        End If

        ' The button is hidden while the export runs, so it cannot be started again until the call
        ' returns.
        BtnOk.Visible = False

        If RBtnD1.Checked = True Then
            PTransferData_all()
        End If
        If RBtnD2.Checked = True Then
            PTransferData_all1()
        End If

        BtnOk.Visible = True
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub Btnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnbrowse.Click
        If FBrwD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TBoxLokasi.Text = FBrwD.SelectedPath
        End If
    End Sub
    Private Sub Btnbrowse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnbrowse1.Click
        ' Resetting FileName keeps the previous choice out of the dialog. The text box changes
        ' only when the dialog returns OK.
        FBrwF.FileName = ""
        FBrwF.Title = "Pilih file yang akan di update ke NORNEMEX"
        FBrwF.InitialDirectory = "C:\"
        FBrwF.Filter = "File Zip (*.zip) | *.zip"

        Select Case FBrwF.ShowDialog
            Case System.Windows.Forms.DialogResult.OK
                TBoxLokasi1.Text = FBrwF.FileName
        End Select

    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        If RBtnU1.Checked Then
            If TBoxLokasi1.Text = "" Then
                MessageBox.Show("File tidak ketemu")
                TBoxLokasi1.Focus()
                Exit Sub
            End If
            ' Only the exact value "1" skips the database and server checks.
            If StrUpdAll <> "1" Then
                ' This is a substring test, so with default "nornemex" a database named
                ' "nornemex_cab" is also accepted.
                If StrdbMain.Trim.Contains(StrUpdDtbs.Trim) Then
                Else
                    MessageBox.Show("Salah Database, Database default harus " & StrUpdDtbs, "Gagal Update")
                    Exit Sub
                End If
                ' The server name must match exactly after trimming.
                If StrUpdSvr.Trim <> Strsvr.Trim Then
                    MessageBox.Show("Salah Server Name, Server Name default harus " & StrUpdSvr, "Gagal Update")
                    Exit Sub
                End If
            End If

            BtnUpdate.Visible = False
            PUpdate_ALL(TBoxLokasi1.Text)
            BtnUpdate.Visible = True
            ' Clearing the path means the same package is not applied again by a second click.
            TBoxLokasi1.Text = ""
        End If

        If RBtnU2.Checked Then
            BtnUpdate.Visible = False
            P_CBackup()
            BtnUpdate.Visible = True
        End If
    End Sub

    Private Sub RBtn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.CheckedChanged
        Exit Sub
    End Sub
    Private Sub RBtn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.CheckedChanged
        Exit Sub
    End Sub

    ''' <summary>
    ''' Sends the zip to the head office's ftp server of the ftp settings, under the given name.
    ''' </summary>
    Sub PKirimFtp(ByVal strfile As String, ByVal strnama As String)
        Try
            Dim wc As New System.Net.WebClient
            wc.Credentials = New System.Net.NetworkCredential(StrFtpServerUser, StrFtpServerPassw)
            wc.UploadFile("ftp://" & StrFtpServerName & ":" & IntFtpServerPort & "/" & strnama, strfile)
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
    End Sub

    Private Sub CMBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMBackup.Click
        Dim str As String
        ' Stores the current folder as the hobackup setting, which Load reads back to prefill this
        ' box.
        str = NorneMex1.F_setting01("backup", "hobackup", TBoxLokasi.Text, True)
        CMBackup.Enabled = False
    End Sub

    Private Sub TBoxLokasi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxLokasi.TextChanged
        If TBoxLokasi.Text <> "" Then
            CMBackup.Enabled = True
        Else
            CMBackup.Enabled = False
        End If
    End Sub

    Private Sub CMBackup1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMBackup1.Click
        Dim str As String
        str = NorneMex1.F_setting01("backup", "houpdate", TBoxLokasi1.Text, True)
        CMBackup1.Enabled = False
    End Sub

    Private Sub TBoxLokasi1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxLokasi1.TextChanged
        If TBoxLokasi1.Text <> "" Then
            CMBackup1.Enabled = True
        Else
            CMBackup1.Enabled = False
        End If
    End Sub

    Private Sub TabCtrl_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabCtrl.SelectedTabChanged
        ' Tab 0 offers saving the backup folder and tab 1 offers saving the update file, so only
        ' the item for the visible path is shown.
        Select Case TabCtrl.ActiveTab.Index
            Case 0
                CMBackup.Visible = True
                CMBackup1.Visible = False
            Case 1
                CMBackup.Visible = False
                CMBackup1.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Writes every row with transfer=0 from each table in tabel.txt to a dated text file and
    ''' encrypts it. It optionally copies the file to the chosen folder, then marks the rows as
    ''' sent.
    ''' </summary>
    Sub PTransfer()
        Dim NorneMex As NorneMex
        Dim LokBackupQ As String
        Dim DBConn As MySqlConnection
        Dim strsql As String
        Dim Stabel As String
        Dim StrKey As String
        Dim dbcomm As MySqlCommand
        Dim data_reader As MySqlDataReader
        Dim SW As StreamWriter
        Dim dtrow As DataRow
        Dim jmfieldname As Integer
        Dim strfield As String
        Dim strlokfile As String
        Dim index_char1 As Integer
        Dim index_char2 As Integer
        Dim strisi As String
        Dim DTpick As DateTimePicker
        Dim LokBackupQ1 As String
        Dim LokBackupQE As String
        BtnOk.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ' The file name at the copy step is appended straight to this path, so it must end in a
        ' backslash.
        If Microsoft.VisualBasic.Right(TBoxLokasi.Text.Trim, 1) <> "\" Then
            TBoxLokasi.Text = TBoxLokasi.Text & "\"
        End If

        ' Name is day, month and year, each day and month padded to two digits. Day 7 of month 9
        ' gives "0709" followed by the four-digit year. A second run on the same day overwrites
        ' the file.
        LokBackupQ = Application.StartupPath & "\" & strgbra.Trim & "\" & Microsoft.VisualBasic.Right("0" & Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Now.Month, 2) & Now.Year & ".txt"

        If Not File.Exists(LokBackupQ) Then
            Try
                File.Delete(LokBackupQ)
            Catch ex As Exception
                MessageBox.Show("Error Code : " & ex.Message)
            End Try
        End If

        DBConn = New MySqlConnection

        NorneMex = New NorneMex
        DBConn = NorneMex.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            DBConn.Open()
            ' The rows read are locked until the commit after marking, so no row can be added
            ' or set back to 0 between the export and the marking.
            Dim tran As MySqlTransaction = DBConn.BeginTransaction()

            SW = New StreamWriter(LokBackupQ)
            For Each dtrow In dttabel.Rows
                Stabel = dtrow(0)
                StrKey = dtrow(1)

                strsql = "SELECT * FROM " & Stabel & " WHERE `transfer`=0 FOR UPDATE"
                dbcomm = New MySqlCommand(strsql, DBConn, tran)
                data_reader = dbcomm.ExecuteReader

                jmfieldname = 0

                While data_reader.Read

                    ' The header lines are written only with the first row. A table with no unsent
                    ' rows writes nothing but the blank separator line.
                    If jmfieldname = 0 Then
                        jmfieldname = data_reader.FieldCount
                        ' File layout: #1 table name, #2 key, #3 column names joined by |, then
                        ' one #4 line per row. A blank line follows each table.
                        SW.Write("#1 " & Stabel & vbCrLf)
                        SW.Write("#2 " & StrKey & vbCrLf)
                        strfield = ""
                        For index_char1 = 0 To jmfieldname - 1
                            ' transfer_date is left out here and in the values below, so the names
                            ' and values stay in the same order and count.
                            If data_reader.GetName(index_char1).ToString.Trim.ToLower <> "transfer_date" Then
                                If strfield.Trim = "" Then
                                    strfield = data_reader.GetName(index_char1).ToString
                                Else
                                    strfield = strfield & "|" & data_reader.GetName(index_char1).ToString
                                End If
                            End If
                        Next
                        SW.Write("#3 " & strfield & vbCrLf)
                    End If

                    strlokfile = ""

                    For index_char2 = 0 To jmfieldname - 1
                        strisi = ""

                        If data_reader.GetName(index_char2).ToString.Trim.ToLower <> "transfer_date" Then
                            Try
                                Select Case data_reader.GetFieldType(index_char2).Name.ToString.ToLower.Trim
                                    Case "string"
                                        strisi = IIf(IsDBNull(data_reader(index_char2)), "null", data_reader(index_char2).ToString.Trim)

                                        If strisi.Trim = "null" Then
                                        Else
                                            ' Single quotes become spaces so the value can be
                                            ' wrapped in single quotes without ending early.
                                            strisi = strisi.Replace("'", " ").Replace("|", " ")
                                            strisi = "'" & strisi & "'"
                                        End If
                                    Case "datetime"
                                        DTpick = New DateTimePicker
                                        DTpick.Value = data_reader(index_char2)
                                        ' Parts are not zero-padded. Month 3, day 9, 14:05:02
                                        ' becomes "-3-9 14:5:2" after the year.
                                        strisi = ("'" & CStr(DTpick.Value.Year) & "-" & CStr(DTpick.Value.Month) & "-" & CStr(DTpick.Value.Day) & " " & CStr(DTpick.Value.Hour) & ":" & CStr(DTpick.Value.Minute) & ":" & CStr(DTpick.Value.Second) & "'")
                                    Case Else
                                        strisi = IIf(IsDBNull(data_reader(index_char2)), "null", data_reader(index_char2))
                                End Select
                            Catch ex As Exception
                                ' A field that cannot be read is written as null instead of
                                ' stopping the export.
                                strisi = "null"
                            End Try

                            If strlokfile = "" Then
                                strlokfile = strisi.Trim
                            Else
                                strlokfile = strlokfile & "|" & strisi.Trim
                            End If
                        End If
                    Next
                    SW.Write("#4 " & strlokfile & vbCrLf)

                End While

                data_reader.Close()

                ' Separates one table's block from the next.
                SW.Write(vbCrLf)
            Next
            SW.Close()
            LokBackupQE = ""
            LokBackupQ1 = ""

            ' The encrypted copy sits beside the text file under the same date-based name.
            LokBackupQE = Application.StartupPath & "\" & strgbra.Trim & "\" & Microsoft.VisualBasic.Right("0" & Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Now.Month, 2) & Now.Year & ".encrypt"
            Encrypfile(LokBackupQ, LokBackupQE)
            If RBtn1.Checked Then
                ' Branch code and date are joined with no separator. Branch "ABC" on day 7 of
                ' month 9 gives "ABC0709" plus the year and ".encrypt".
                LokBackupQ1 = TBoxLokasi.Text & strgbra.Trim & Microsoft.VisualBasic.Right("0" & Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Now.Month, 2) & Now.Year & ".encrypt"
                LokBackupQE = Application.StartupPath & "\" & strgbra.Trim & "\" & Microsoft.VisualBasic.Right("0" & Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Now.Month, 2) & Now.Year & ".encrypt"


                If File.Exists(LokBackupQ1) Then
                    File.Delete(LokBackupQ1)
                End If
                File.Copy(LokBackupQE, LokBackupQ1, True)

            End If

            ' Rows are marked only after the file is written and copied. An error earlier jumps to
            ' the catch below and leaves the rows unmarked (closing the connection rolls back), so
            ' they are exported again on the next run.
            For Each dtrow In dttabel.Rows
                Stabel = dtrow(0)

                ' Doubling backticks keeps the table name inside one quoted identifier. Only the
                ' rows the locked select exported are still at 0.
                strsql = "UPDATE `" & Stabel.Trim.Replace("`", "``") & "` SET `transfer`=1 WHERE `transfer`=0"
                Try
                    dbcomm = New MySqlCommand(strsql, DBConn, tran)
                    dbcomm.ExecuteNonQuery()
                Catch ex As Exception
                End Try
            Next
            tran.Commit()

            ' The path shown is empty when the copy option was not chosen.
            MessageBox.Show("Transfer Berhasil " & LokBackupQ1)

        Catch ex As Exception
            MessageBox.Show("Error Code : " & ex.Message)
        End Try

        ' This runs after the catch, so the connection is closed and the button and cursor are
        ' restored even when the export failed.
        If SW IsNot Nothing Then SW.Close()
        DBConn.Close()
        BtnOk.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

End Class
